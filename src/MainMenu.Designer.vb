<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainMenu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainMenu))
        Me.btn_wsv3 = New System.Windows.Forms.Button()
        Me.btn_grx = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ProductActivationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.palConverter = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_wsv3
        '
        Me.btn_wsv3.BackgroundImage = CType(resources.GetObject("btn_wsv3.BackgroundImage"), System.Drawing.Image)
        Me.btn_wsv3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_wsv3.Enabled = False
        Me.btn_wsv3.Font = New System.Drawing.Font("Arial", 24.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point)
        Me.btn_wsv3.ForeColor = System.Drawing.Color.White
        Me.btn_wsv3.Location = New System.Drawing.Point(0, 213)
        Me.btn_wsv3.Name = "btn_wsv3"
        Me.btn_wsv3.Size = New System.Drawing.Size(330, 180)
        Me.btn_wsv3.TabIndex = 4
        Me.btn_wsv3.Text = "WSV3 Table Builder"
        Me.btn_wsv3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_wsv3.UseVisualStyleBackColor = True
        '
        'btn_grx
        '
        Me.btn_grx.BackgroundImage = CType(resources.GetObject("btn_grx.BackgroundImage"), System.Drawing.Image)
        Me.btn_grx.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_grx.Enabled = False
        Me.btn_grx.Font = New System.Drawing.Font("Arial", 24.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point)
        Me.btn_grx.ForeColor = System.Drawing.Color.White
        Me.btn_grx.Location = New System.Drawing.Point(0, 27)
        Me.btn_grx.Name = "btn_grx"
        Me.btn_grx.Size = New System.Drawing.Size(330, 180)
        Me.btn_grx.TabIndex = 3
        Me.btn_grx.Text = "GRX Table Builder"
        Me.btn_grx.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_grx.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProductActivationToolStripMenuItem, Me.HelpToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(333, 24)
        Me.MenuStrip1.TabIndex = 5
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ProductActivationToolStripMenuItem
        '
        Me.ProductActivationToolStripMenuItem.Name = "ProductActivationToolStripMenuItem"
        Me.ProductActivationToolStripMenuItem.Size = New System.Drawing.Size(118, 20)
        Me.ProductActivationToolStripMenuItem.Text = "Product Activation"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'palConverter
        '
        Me.palConverter.BackgroundImage = CType(resources.GetObject("palConverter.BackgroundImage"), System.Drawing.Image)
        Me.palConverter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.palConverter.Enabled = False
        Me.palConverter.Font = New System.Drawing.Font("Arial", 24.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point)
        Me.palConverter.ForeColor = System.Drawing.Color.White
        Me.palConverter.Location = New System.Drawing.Point(0, 399)
        Me.palConverter.Name = "palConverter"
        Me.palConverter.Size = New System.Drawing.Size(330, 180)
        Me.palConverter.TabIndex = 6
        Me.palConverter.Text = ".pal ⇄ .wspal Converter"
        Me.palConverter.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.palConverter.UseVisualStyleBackColor = True
        '
        'MainMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(333, 589)
        Me.Controls.Add(Me.palConverter)
        Me.Controls.Add(Me.btn_wsv3)
        Me.Controls.Add(Me.btn_grx)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "MainMenu"
        Me.Text = "Color Table Creator - Main Menu"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_wsv3 As System.Windows.Forms.Button
    Friend WithEvents btn_grx As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProductActivationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents palConverter As System.Windows.Forms.Button
End Class
