<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Me.LogosRbut1 = New System.Windows.Forms.RadioButton()
        Me.LogosRbut2 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.UserFolderCbox = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.prgmLabel = New System.Windows.Forms.Label()
        Me.okBut = New System.Windows.Forms.Button()
        Me.cancelBut = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LogosRbut1
        '
        Me.LogosRbut1.AutoSize = True
        Me.LogosRbut1.Checked = True
        Me.LogosRbut1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LogosRbut1.Location = New System.Drawing.Point(12, 12)
        Me.LogosRbut1.Name = "LogosRbut1"
        Me.LogosRbut1.Size = New System.Drawing.Size(64, 19)
        Me.LogosRbut1.TabIndex = 0
        Me.LogosRbut1.TabStop = True
        Me.LogosRbut1.Text = "Logos"
        Me.LogosRbut1.UseVisualStyleBackColor = True
        '
        'LogosRbut2
        '
        Me.LogosRbut2.AutoSize = True
        Me.LogosRbut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LogosRbut2.Location = New System.Drawing.Point(96, 12)
        Me.LogosRbut2.Name = "LogosRbut2"
        Me.LogosRbut2.Size = New System.Drawing.Size(74, 19)
        Me.LogosRbut2.TabIndex = 1
        Me.LogosRbut2.Text = "Verbum"
        Me.LogosRbut2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(261, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "User Folder"
        '
        'UserFolderCbox
        '
        Me.UserFolderCbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserFolderCbox.FormattingEnabled = True
        Me.UserFolderCbox.Location = New System.Drawing.Point(357, 10)
        Me.UserFolderCbox.Name = "UserFolderCbox"
        Me.UserFolderCbox.Size = New System.Drawing.Size(152, 26)
        Me.UserFolderCbox.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(21, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Program"
        '
        'prgmLabel
        '
        Me.prgmLabel.AutoSize = True
        Me.prgmLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prgmLabel.Location = New System.Drawing.Point(110, 52)
        Me.prgmLabel.Name = "prgmLabel"
        Me.prgmLabel.Size = New System.Drawing.Size(17, 16)
        Me.prgmLabel.TabIndex = 5
        Me.prgmLabel.Text = "..."
        '
        'okBut
        '
        Me.okBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.okBut.Location = New System.Drawing.Point(24, 108)
        Me.okBut.Name = "okBut"
        Me.okBut.Size = New System.Drawing.Size(121, 37)
        Me.okBut.TabIndex = 6
        Me.okBut.Text = "OK"
        Me.okBut.UseVisualStyleBackColor = True
        '
        'cancelBut
        '
        Me.cancelBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cancelBut.Location = New System.Drawing.Point(160, 108)
        Me.cancelBut.Name = "cancelBut"
        Me.cancelBut.Size = New System.Drawing.Size(121, 37)
        Me.cancelBut.TabIndex = 7
        Me.cancelBut.Text = "Cancel"
        Me.cancelBut.UseVisualStyleBackColor = True
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(580, 178)
        Me.ControlBox = False
        Me.Controls.Add(Me.cancelBut)
        Me.Controls.Add(Me.okBut)
        Me.Controls.Add(Me.prgmLabel)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.UserFolderCbox)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LogosRbut2)
        Me.Controls.Add(Me.LogosRbut1)
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Logos/Verbum Account"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LogosRbut1 As System.Windows.Forms.RadioButton
    Friend WithEvents LogosRbut2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents UserFolderCbox As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents prgmLabel As System.Windows.Forms.Label
    Friend WithEvents okBut As System.Windows.Forms.Button
    Friend WithEvents cancelBut As System.Windows.Forms.Button
End Class
