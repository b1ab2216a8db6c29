<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Preview
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Publish = New System.Windows.Forms.Button()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.PalFile = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Publish
        '
        Me.Publish.Location = New System.Drawing.Point(236, 388)
        Me.Publish.Name = "Publish"
        Me.Publish.Size = New System.Drawing.Size(126, 27)
        Me.Publish.TabIndex = 27
        Me.Publish.Text = "Finish"
        Me.Publish.UseVisualStyleBackColor = True
        '
        'Cancel
        '
        Me.Cancel.Location = New System.Drawing.Point(367, 388)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(126, 27)
        Me.Cancel.TabIndex = 28
        Me.Cancel.Text = "Cancel"
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'PalFile
        '
        Me.PalFile.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PalFile.Location = New System.Drawing.Point(10, 12)
        Me.PalFile.Multiline = True
        Me.PalFile.Name = "PalFile"
        Me.PalFile.Size = New System.Drawing.Size(483, 370)
        Me.PalFile.TabIndex = 29
        '
        'Preview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(505, 424)
        Me.Controls.Add(Me.PalFile)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.Publish)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Preview"
        Me.ShowIcon = False
        Me.Text = "WSV3 Color Table Builder"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Publish As Button
    Friend WithEvents Cancel As Button
    Friend WithEvents PalFile As TextBox
End Class
