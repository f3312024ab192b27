<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Help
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
        Me.HelpTextBox = New System.Windows.Forms.TextBox
        Me.CloseButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'HelpTextBox
        '
        Me.HelpTextBox.Location = New System.Drawing.Point(12, 12)
        Me.HelpTextBox.Multiline = True
        Me.HelpTextBox.Name = "HelpTextBox"
        Me.HelpTextBox.ReadOnly = True
        Me.HelpTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.HelpTextBox.Size = New System.Drawing.Size(460, 300)
        Me.HelpTextBox.TabIndex = 1
        Me.HelpTextBox.TabStop = False
        Me.HelpTextBox.Text = "Loading your library" & vbCrLf & _
            "At start the program reads iTunes Music Library.xml from the iTunes folder in your Music folder. If it is not there, click the link in the library pane, type the file's path or find it with Browse..., then click OK." & vbCrLf & vbCrLf & _
            "Searching" & vbCrLf & _
            "Type in the search box, choose All, Song, Artist, Album or Genre, then press Enter or click Go. Case and accents are ignored, so beyonce finds Beyoncé." & vbCrLf & vbCrLf & _
            "Adding songs" & vbCrLf & _
            "Select songs in the library or in the search results, then click Add to playlist, or right-click and choose Add to playlist..., or double-click a song." & vbCrLf & vbCrLf & _
            "Removing songs" & vbCrLf & _
            "Select songs in the playlist and click Remove, or double-click a song." & vbCrLf & vbCrLf & _
            "Exporting" & vbCrLf & _
            "Click Export playlist and choose where to save the playlist as a tab-separated text file." & vbCrLf & vbCrLf & _
            "Clearing" & vbCrLf & _
            "Clear Search, or Edit > Clear Search, empties the search results and the search box. Edit > Clear Playlist empties the playlist."
        '
        'CloseButton
        '
        Me.CloseButton.Location = New System.Drawing.Point(397, 322)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(75, 23)
        Me.CloseButton.TabIndex = 0
        Me.CloseButton.Text = "Close"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'Help
        '
        Me.AcceptButton = Me.CloseButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(484, 357)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.HelpTextBox)
        Me.MaximizeBox = False
        Me.Name = "Help"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HelpTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CloseButton As System.Windows.Forms.Button
End Class
