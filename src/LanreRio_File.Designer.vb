<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LanreRio_File
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LanreRio_File))
        Me.Button_Remove_Extension = New System.Windows.Forms.Button
        Me.Button_ReadKeys = New System.Windows.Forms.Button
        Me.TextBox_Status = New System.Windows.Forms.TextBox
        Me.LinkLabel_LanreRio = New System.Windows.Forms.LinkLabel
        Me.Label_Info = New System.Windows.Forms.Label
        Me.Label_Version = New System.Windows.Forms.Label
        Me.ListBox_Extensions = New System.Windows.Forms.ListBox
        Me.TextBox_Extension = New System.Windows.Forms.TextBox
        Me.Label_Title = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Button_Remove_Extension
        '
        Me.Button_Remove_Extension.Location = New System.Drawing.Point(198, 208)
        Me.Button_Remove_Extension.Name = "Button_Remove_Extension"
        Me.Button_Remove_Extension.Size = New System.Drawing.Size(110, 30)
        Me.Button_Remove_Extension.TabIndex = 2
        Me.Button_Remove_Extension.Text = "Remove Extension"
        Me.Button_Remove_Extension.UseVisualStyleBackColor = True
        '
        'Button_ReadKeys
        '
        Me.Button_ReadKeys.Location = New System.Drawing.Point(198, 110)
        Me.Button_ReadKeys.Name = "Button_ReadKeys"
        Me.Button_ReadKeys.Size = New System.Drawing.Size(110, 30)
        Me.Button_ReadKeys.TabIndex = 3
        Me.Button_ReadKeys.Text = "Read Extensions"
        Me.Button_ReadKeys.UseVisualStyleBackColor = True
        '
        'TextBox_Status
        '
        Me.TextBox_Status.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Status.Enabled = False
        Me.TextBox_Status.Location = New System.Drawing.Point(12, 89)
        Me.TextBox_Status.Name = "TextBox_Status"
        Me.TextBox_Status.Size = New System.Drawing.Size(293, 13)
        Me.TextBox_Status.TabIndex = 4
        Me.TextBox_Status.TabStop = False
        Me.TextBox_Status.Text = "Click on Read Extensions to begin!"
        '
        'LinkLabel_LanreRio
        '
        Me.LinkLabel_LanreRio.AutoSize = True
        Me.LinkLabel_LanreRio.Location = New System.Drawing.Point(225, 295)
        Me.LinkLabel_LanreRio.Name = "LinkLabel_LanreRio"
        Me.LinkLabel_LanreRio.Size = New System.Drawing.Size(77, 13)
        Me.LinkLabel_LanreRio.TabIndex = 5
        Me.LinkLabel_LanreRio.TabStop = True
        Me.LinkLabel_LanreRio.Text = "toolmaker.example"
        '
        'Label_Info
        '
        Me.Label_Info.Location = New System.Drawing.Point(9, 36)
        Me.Label_Info.Name = "Label_Info"
        Me.Label_Info.Size = New System.Drawing.Size(299, 50)
        Me.Label_Info.TabIndex = 6
        Me.Label_Info.Text = "This program will allow you to quickly remove the CURRENT USER'S program associat" & _
            "ions for the selected file extension." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "System extensions and" & _
            " program associations are left alone." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label_Version
        '
        Me.Label_Version.AutoSize = True
        Me.Label_Version.Location = New System.Drawing.Point(221, 282)
        Me.Label_Version.Name = "Label_Version"
        Me.Label_Version.Size = New System.Drawing.Size(81, 13)
        Me.Label_Version.TabIndex = 7
        Me.Label_Version.Text = "Version: 0.0.0.0"
        '
        'ListBox_Extensions
        '
        Me.ListBox_Extensions.FormattingEnabled = True
        Me.ListBox_Extensions.Location = New System.Drawing.Point(12, 110)
        Me.ListBox_Extensions.Name = "ListBox_Extensions"
        Me.ListBox_Extensions.ScrollAlwaysVisible = True
        Me.ListBox_Extensions.Size = New System.Drawing.Size(180, 199)
        Me.ListBox_Extensions.TabIndex = 8
        '
        'TextBox_Extension
        '
        Me.TextBox_Extension.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_Extension.Enabled = False
        Me.TextBox_Extension.Location = New System.Drawing.Point(198, 180)
        Me.TextBox_Extension.Name = "TextBox_Extension"
        Me.TextBox_Extension.Size = New System.Drawing.Size(110, 20)
        Me.TextBox_Extension.TabIndex = 9
        Me.TextBox_Extension.TabStop = False
        '
        'Label_Title
        '
        Me.Label_Title.AutoSize = True
        Me.Label_Title.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Title.Location = New System.Drawing.Point(9, 9)
        Me.Label_Title.Name = "Label_Title"
        Me.Label_Title.Size = New System.Drawing.Size(152, 16)
        Me.Label_Title.TabIndex = 10
        Me.Label_Title.Text = "LanreRio File Association"
        '
        'LanreRio_File
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(314, 317)
        Me.Controls.Add(Me.Label_Title)
        Me.Controls.Add(Me.TextBox_Extension)
        Me.Controls.Add(Me.ListBox_Extensions)
        Me.Controls.Add(Me.Label_Version)
        Me.Controls.Add(Me.Label_Info)
        Me.Controls.Add(Me.LinkLabel_LanreRio)
        Me.Controls.Add(Me.TextBox_Status)
        Me.Controls.Add(Me.Button_ReadKeys)
        Me.Controls.Add(Me.Button_Remove_Extension)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "LanreRio_File"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LanreRio File Association"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button_Remove_Extension As System.Windows.Forms.Button
    Friend WithEvents Button_ReadKeys As System.Windows.Forms.Button
    Friend WithEvents TextBox_Status As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel_LanreRio As System.Windows.Forms.LinkLabel
    Friend WithEvents Label_Info As System.Windows.Forms.Label
    Friend WithEvents Label_Version As System.Windows.Forms.Label
    Friend WithEvents ListBox_Extensions As System.Windows.Forms.ListBox
    Friend WithEvents TextBox_Extension As System.Windows.Forms.TextBox
    Friend WithEvents Label_Title As System.Windows.Forms.Label

End Class
