<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class set_new_txt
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
        Me.browse = New System.Windows.Forms.Button()
        Me.save_button = New System.Windows.Forms.Button()
        Me.path_ = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Folder_Selection = New System.Windows.Forms.FolderBrowserDialog()
        Me.SuspendLayout()
        '
        'browse
        '
        Me.browse.Location = New System.Drawing.Point(608, 25)
        Me.browse.Name = "browse"
        Me.browse.Size = New System.Drawing.Size(42, 23)
        Me.browse.TabIndex = 0
        Me.browse.Text = "..."
        Me.browse.UseVisualStyleBackColor = True
        '
        'save_button
        '
        Me.save_button.Location = New System.Drawing.Point(656, 25)
        Me.save_button.Name = "save_button"
        Me.save_button.Size = New System.Drawing.Size(91, 23)
        Me.save_button.TabIndex = 1
        Me.save_button.Text = "Save Selection"
        Me.save_button.UseVisualStyleBackColor = True
        '
        'path_
        '
        Me.path_.Location = New System.Drawing.Point(106, 27)
        Me.path_.Name = "path_"
        Me.path_.Size = New System.Drawing.Size(489, 20)
        Me.path_.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Selected txtinout"
        '
        'set_new_txt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(800, 75)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.path_)
        Me.Controls.Add(Me.save_button)
        Me.Controls.Add(Me.browse)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "set_new_txt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Set TxtInOut Directory"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents browse As System.Windows.Forms.Button
    Friend WithEvents save_button As System.Windows.Forms.Button
    Friend WithEvents path_ As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Folder_Selection As System.Windows.Forms.FolderBrowserDialog
End Class
