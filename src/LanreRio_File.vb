Public Class LanreRio_File

    Private ReadCount As Integer

    Private Sub LanreRio_File_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Label_Version.Text = String.Format("Version: {0}", My.Application.Info.Version.ToString)
        Read_Extensions()

    End Sub

    Private Function ListSubKeyNames(ByVal RegKeyLocation As String) As String

        TextBox_Extension.Clear()
        ListBox_Extensions.Items.Clear()

        TextBox_Status.Text = "Reading extensions... "
        ReadCount += 1
        Dim MyReadCount As Integer = ReadCount
        Dim i As Integer
        ' OpenSubKey returns Nothing when the key is absent, and the next line then throws.
        Dim RegKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(RegKeyLocation)
        Dim arrSubKeyNames() As String = RegKey.GetSubKeyNames
        RegKey.Close()

        For i = 0 To arrSubKeyNames.Length - 1
            ' Lets the form repaint during long lists; other clicks can also run mid-loop, and a
            ' read they start rebuilds the whole list, so this one stops adding its older names.
            Application.DoEvents()
            If MyReadCount <> ReadCount Then Return Nothing
            ListBox_Extensions.Items.Add(arrSubKeyNames(i))
        Next
        TextBox_Status.Text = "Done reading extensions."

        Return Nothing
    End Function

    Private Sub Button_ReadKeys_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ReadKeys.Click
        Read_Extensions()
    End Sub

    Private Function Read_Extensions()

        Dim RegKeyLocation As String = "Software\Microsoft\Windows\CurrentVersion\Explorer\FileExts"

        ListSubKeyNames(RegKeyLocation)

        Return Nothing
    End Function

    Private Sub Button_Remove_Extension_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Remove_Extension.Click
        If TextBox_Extension.Text <> "" Then
            Try
                ' The text box is disabled and filled only from the list selection, so this names
                ' a listed subkey.
                Dim RegKeyLocation As String = "Software\Microsoft\Windows\CurrentVersion\Explorer\FileExts\" & TextBox_Extension.Text
                Dim blnDeleted As Boolean = True
                Try
                    ' UserChoice is removed on its own first so a failure there does not stop the
                    ' tree delete below; an error here is ignored, one from the tree delete is shown.
                    Microsoft.Win32.Registry.CurrentUser.DeleteSubKey(RegKeyLocation & "\UserChoice")
                Catch ex As Exception

                End Try

                Try
                    Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree(RegKeyLocation)
                Catch ex As Exception
                    blnDeleted = False
                End Try

                RegKeyLocation = "Software\Microsoft\Windows\CurrentVersion\Explorer\FileExts"
                ' The list is rebuilt even if a delete failed, so a key that could not be removed
                ' stays listed; the message below shows when the tree delete failed or this re-read throws.
                ListSubKeyNames(RegKeyLocation)
                If Not blnDeleted Then TextBox_Status.Text = "Unable to delete key."
            Catch ex As Exception
                TextBox_Status.Text = "Unable to delete key."
            End Try
        Else

            TextBox_Status.Text = "You need to choose an extension first."

        End If
    End Sub

    Private Sub LinkLabel_LanreRio_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_LanreRio.LinkClicked

        Try
            Process.Start("http://toolmaker.example/")
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ListBox_Extensions_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox_Extensions.SelectedIndexChanged
        TextBox_Extension.Text = ListBox_Extensions.Text
    End Sub
End Class
