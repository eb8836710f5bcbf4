Imports System.Windows.Forms
Imports Microsoft.Win32
Imports Xunit

' Each test makes and removes only its own extension keys, so a run never touches real associations.
Public Class LanreRio_FileTests
    Implements IDisposable

    ''' <summary>
    ''' Every key the tests create, check or delete sits under this path in the current user's hive.
    ''' </summary>
    Private Const FileExts As String = "Software\Microsoft\Windows\CurrentVersion\Explorer\FileExts"
    ''' <summary>
    ''' xUnit builds a new class instance for each test, so each test gets a fresh form with nothing
    ''' selected.
    ''' </summary>
    Private ReadOnly Form As New BriveVan.LanreRio_File

    Public Sub New()
        ' The keys are made before the form is shown, so the form already sees them when it first
        ' loads.
        For Each Name As String In {".bvtest-a", ".bvtest-b"}
            Registry.CurrentUser.CreateSubKey(FileExts & "\" & Name & "\UserChoice").Close()
            Registry.CurrentUser.CreateSubKey(FileExts & "\" & Name & "\OpenWithList").Close()
        Next
        ' Showing the form raises its Load event, which the load test relies on to fill the
        ' version label and the list.
        Form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
        ' The .bvtest-c key is made by one test only. Passing False means a missing key raises no
        ' error.
        For Each Name As String In {".bvtest-a", ".bvtest-b", ".bvtest-c"}
            Registry.CurrentUser.DeleteSubKeyTree(FileExts & "\" & Name, False)
        Next
    End Sub

    Private Function Find(Of T As Control)(ByVal Name As String) As T
        ' This finds controls nested in containers too. An unknown name throws
        ' IndexOutOfRangeException, and the wrong type throws InvalidCastException.
        Return CType(Form.Controls.Find(Name, True)(0), T)
    End Function

    Private Function Listed() As Object()
        Return Find(Of ListBox)("ListBox_Extensions").Items.Cast(Of Object).ToArray()
    End Function

    Private Function KeyExists(ByVal Name As String) As Boolean
        ' OpenSubKey returns Nothing for a missing key, and Using accepts Nothing.
        Using Key As RegistryKey = Registry.CurrentUser.OpenSubKey(FileExts & "\" & Name)
            Return Key IsNot Nothing
        End Using
    End Function

    <Fact>
    Public Sub Load_ShowsVersionAndListsExtensions()
        Assert.Equal("Version: " & GetType(BriveVan.LanreRio_File).Assembly.GetName().Version.ToString(), Find(Of Label)("Label_Version").Text)
        Assert.Contains(".bvtest-a", Listed())
        Assert.Contains(".bvtest-b", Listed())
        Assert.Equal("Done reading extensions.", Find(Of TextBox)("TextBox_Status").Text)
    End Sub

    <Fact>
    Public Sub ReadExtensions_ShowsKeyMadeAfterLoadAndClearsChoice()
        ' An item is chosen first, so the test can check that reading again empties the extension
        ' box.
        Find(Of ListBox)("ListBox_Extensions").SelectedItem = ".bvtest-a"
        ' This key has no UserChoice or OpenWithList subkey, yet it is still expected in the list.
        Registry.CurrentUser.CreateSubKey(FileExts & "\.bvtest-c").Close()
        Find(Of Button)("Button_ReadKeys").PerformClick()
        Assert.Contains(".bvtest-c", Listed())
        Assert.Equal("", Find(Of TextBox)("TextBox_Extension").Text)
    End Sub

    <Fact>
    Public Sub ChoosingAnExtension_FillsTheExtensionBox()
        Find(Of ListBox)("ListBox_Extensions").SelectedItem = ".bvtest-b"
        Assert.Equal(".bvtest-b", Find(Of TextBox)("TextBox_Extension").Text)
    End Sub

    <Fact>
    Public Sub RemoveExtension_DeletesChosenTreeOnly()
        Find(Of ListBox)("ListBox_Extensions").SelectedItem = ".bvtest-a"
        Find(Of Button)("Button_Remove_Extension").PerformClick()
        Assert.False(KeyExists(".bvtest-a"))
        ' Checking a subkey of the other extension shows that the delete stayed within the chosen
        ' tree.
        Assert.True(KeyExists(".bvtest-b\UserChoice"))
        Assert.DoesNotContain(".bvtest-a", Listed())
        Assert.Contains(".bvtest-b", Listed())
    End Sub

    <Fact>
    Public Sub RemoveExtension_WithNothingChosen_DeletesNothing()
        ' The form is new, so nothing is chosen when the button is clicked.
        Find(Of Button)("Button_Remove_Extension").PerformClick()
        Assert.Equal("You need to choose an extension first.", Find(Of TextBox)("TextBox_Status").Text)
        Assert.True(KeyExists(".bvtest-a\UserChoice"))
        Assert.True(KeyExists(".bvtest-b\UserChoice"))
    End Sub
End Class
