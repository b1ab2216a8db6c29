<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Converter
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
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.convertedWSPAL = New System.Windows.Forms.RichTextBox()
        Me.wspalTableName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.palImport = New System.Windows.Forms.Button()
        Me.palFilePath = New System.Windows.Forms.TextBox()
        Me.palFileBrowse = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.palSave = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.specifiedScale = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.specifiedOffset = New System.Windows.Forms.NumericUpDown()
        Me.specifiedDecimals = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.specifiedStep = New System.Windows.Forms.NumericUpDown()
        Me.specifiedProduct = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.specifiedUnit = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.convertedPAL = New System.Windows.Forms.RichTextBox()
        Me.wspalImport = New System.Windows.Forms.Button()
        Me.wspalFilePath = New System.Windows.Forms.TextBox()
        Me.wspalFileBrowse = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.wspalSave = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.specifiedScale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.specifiedOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.specifiedDecimals, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.specifiedStep, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(13, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(489, 297)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.wspalSave)
        Me.TabPage1.Controls.Add(Me.convertedWSPAL)
        Me.TabPage1.Controls.Add(Me.wspalTableName)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.palImport)
        Me.TabPage1.Controls.Add(Me.palFilePath)
        Me.TabPage1.Controls.Add(Me.palFileBrowse)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(481, 268)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = ".pal → .wspal (GRX → WSV3)"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'convertedWSPAL
        '
        Me.convertedWSPAL.Location = New System.Drawing.Point(6, 111)
        Me.convertedWSPAL.Name = "convertedWSPAL"
        Me.convertedWSPAL.Size = New System.Drawing.Size(468, 151)
        Me.convertedWSPAL.TabIndex = 36
        Me.convertedWSPAL.Text = ""
        '
        'wspalTableName
        '
        Me.wspalTableName.Location = New System.Drawing.Point(94, 43)
        Me.wspalTableName.Name = "wspalTableName"
        Me.wspalTableName.Size = New System.Drawing.Size(285, 23)
        Me.wspalTableName.TabIndex = 35
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 16)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "Table Name:"
        '
        'palImport
        '
        Me.palImport.Enabled = False
        Me.palImport.Location = New System.Drawing.Point(386, 40)
        Me.palImport.Margin = New System.Windows.Forms.Padding(4)
        Me.palImport.Name = "palImport"
        Me.palImport.Size = New System.Drawing.Size(88, 28)
        Me.palImport.TabIndex = 33
        Me.palImport.Text = "Import"
        Me.palImport.UseVisualStyleBackColor = True
        '
        'palFilePath
        '
        Me.palFilePath.Location = New System.Drawing.Point(6, 10)
        Me.palFilePath.Name = "palFilePath"
        Me.palFilePath.Size = New System.Drawing.Size(373, 23)
        Me.palFilePath.TabIndex = 32
        '
        'palFileBrowse
        '
        Me.palFileBrowse.Location = New System.Drawing.Point(386, 7)
        Me.palFileBrowse.Margin = New System.Windows.Forms.Padding(4)
        Me.palFileBrowse.Name = "palFileBrowse"
        Me.palFileBrowse.Size = New System.Drawing.Size(88, 28)
        Me.palFileBrowse.TabIndex = 31
        Me.palFileBrowse.Text = "Browse"
        Me.palFileBrowse.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.palSave)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.convertedPAL)
        Me.TabPage2.Controls.Add(Me.wspalImport)
        Me.TabPage2.Controls.Add(Me.wspalFilePath)
        Me.TabPage2.Controls.Add(Me.wspalFileBrowse)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(481, 268)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = ".wspal → .pal (WSV3 → GRX)"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'palSave
        '
        Me.palSave.Location = New System.Drawing.Point(386, 118)
        Me.palSave.Margin = New System.Windows.Forms.Padding(4)
        Me.palSave.Name = "palSave"
        Me.palSave.Size = New System.Drawing.Size(88, 28)
        Me.palSave.TabIndex = 49
        Me.palSave.Text = "Save"
        Me.palSave.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.specifiedScale)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.specifiedOffset)
        Me.GroupBox2.Controls.Add(Me.specifiedDecimals)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Location = New System.Drawing.Point(198, 37)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(181, 109)
        Me.GroupBox2.TabIndex = 48
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Optional"
        '
        'specifiedScale
        '
        Me.specifiedScale.DecimalPlaces = 5
        Me.specifiedScale.Location = New System.Drawing.Point(76, 51)
        Me.specifiedScale.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.specifiedScale.Minimum = New Decimal(New Integer() {999, 0, 0, -2147483648})
        Me.specifiedScale.Name = "specifiedScale"
        Me.specifiedScale.Size = New System.Drawing.Size(99, 23)
        Me.specifiedScale.TabIndex = 50
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(23, 54)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 16)
        Me.Label5.TabIndex = 49
        Me.Label5.Text = "Scale:"
        '
        'specifiedOffset
        '
        Me.specifiedOffset.DecimalPlaces = 5
        Me.specifiedOffset.Location = New System.Drawing.Point(76, 23)
        Me.specifiedOffset.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.specifiedOffset.Minimum = New Decimal(New Integer() {999, 0, 0, -2147483648})
        Me.specifiedOffset.Name = "specifiedOffset"
        Me.specifiedOffset.Size = New System.Drawing.Size(99, 23)
        Me.specifiedOffset.TabIndex = 48
        '
        'specifiedDecimals
        '
        Me.specifiedDecimals.Location = New System.Drawing.Point(76, 78)
        Me.specifiedDecimals.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.specifiedDecimals.Name = "specifiedDecimals"
        Me.specifiedDecimals.Size = New System.Drawing.Size(99, 23)
        Me.specifiedDecimals.TabIndex = 47
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(20, 25)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 16)
        Me.Label6.TabIndex = 41
        Me.Label6.Text = "Offset:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 81)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 16)
        Me.Label7.TabIndex = 43
        Me.Label7.Text = "Decimals:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.specifiedStep)
        Me.GroupBox1.Controls.Add(Me.specifiedProduct)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.specifiedUnit)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 37)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(186, 109)
        Me.GroupBox1.TabIndex = 47
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Required Data"
        '
        'specifiedStep
        '
        Me.specifiedStep.Location = New System.Drawing.Point(68, 78)
        Me.specifiedStep.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.specifiedStep.Minimum = New Decimal(New Integer() {999, 0, 0, -2147483648})
        Me.specifiedStep.Name = "specifiedStep"
        Me.specifiedStep.Size = New System.Drawing.Size(112, 23)
        Me.specifiedStep.TabIndex = 46
        Me.specifiedStep.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'specifiedProduct
        '
        Me.specifiedProduct.FormattingEnabled = True
        Me.specifiedProduct.Items.AddRange(New Object() {"--- GRL3/GR2A ---", "BR", "RA", "SN", "IP", "BV", "CC", "ET", "HCAS", "KDP", "MEHS", "NROT", "PHI", "POSH", "SRV", "SW", "VIL", "VILD", "ZDR", "DOD", "DSD", "ET", "HCA", "OHP", "STP", "", "--- GREarth ---", "2mt", "2md", "10mw", "300h", "300w", "500h", "500w", "700h", "700t", "700v", "700w", "850d", "850h", "850t", "850w", "br", "cats1", "ebwd", "ersh", "ip", "ir", "mehs", "mlcape", "mlcin", "mllcl", "mllfc", "mslp", "mucape", "mucin", "phail", "prob", "ptor", "ptype", "pwind", "pxhail", "pxtor", "pxwind", "ra", "rot", "sbcape", "sbcin", "scp", "sn", "snow3", "snow6", "snowd", "srh1", "stp", "svrh", "torh", "uphl", "vis", "wv", "zr"})
        Me.specifiedProduct.Location = New System.Drawing.Point(68, 22)
        Me.specifiedProduct.Name = "specifiedProduct"
        Me.specifiedProduct.Size = New System.Drawing.Size(112, 24)
        Me.specifiedProduct.TabIndex = 42
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(23, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 16)
        Me.Label4.TabIndex = 45
        Me.Label4.Text = "Step:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "Product:"
        '
        'specifiedUnit
        '
        Me.specifiedUnit.FormattingEnabled = True
        Me.specifiedUnit.Location = New System.Drawing.Point(68, 49)
        Me.specifiedUnit.Name = "specifiedUnit"
        Me.specifiedUnit.Size = New System.Drawing.Size(112, 24)
        Me.specifiedUnit.TabIndex = 44
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(27, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 16)
        Me.Label3.TabIndex = 43
        Me.Label3.Text = "Unit:"
        '
        'convertedPAL
        '
        Me.convertedPAL.Location = New System.Drawing.Point(6, 152)
        Me.convertedPAL.Name = "convertedPAL"
        Me.convertedPAL.Size = New System.Drawing.Size(468, 110)
        Me.convertedPAL.TabIndex = 40
        Me.convertedPAL.Text = ""
        '
        'wspalImport
        '
        Me.wspalImport.Enabled = False
        Me.wspalImport.Location = New System.Drawing.Point(386, 82)
        Me.wspalImport.Margin = New System.Windows.Forms.Padding(4)
        Me.wspalImport.Name = "wspalImport"
        Me.wspalImport.Size = New System.Drawing.Size(88, 28)
        Me.wspalImport.TabIndex = 39
        Me.wspalImport.Text = "Import"
        Me.wspalImport.UseVisualStyleBackColor = True
        '
        'wspalFilePath
        '
        Me.wspalFilePath.Location = New System.Drawing.Point(6, 10)
        Me.wspalFilePath.Name = "wspalFilePath"
        Me.wspalFilePath.Size = New System.Drawing.Size(373, 23)
        Me.wspalFilePath.TabIndex = 38
        '
        'wspalFileBrowse
        '
        Me.wspalFileBrowse.Location = New System.Drawing.Point(386, 7)
        Me.wspalFileBrowse.Margin = New System.Windows.Forms.Padding(4)
        Me.wspalFileBrowse.Name = "wspalFileBrowse"
        Me.wspalFileBrowse.Size = New System.Drawing.Size(88, 28)
        Me.wspalFileBrowse.TabIndex = 37
        Me.wspalFileBrowse.Text = "Browse"
        Me.wspalFileBrowse.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'wspalSave
        '
        Me.wspalSave.Location = New System.Drawing.Point(386, 76)
        Me.wspalSave.Margin = New System.Windows.Forms.Padding(4)
        Me.wspalSave.Name = "wspalSave"
        Me.wspalSave.Size = New System.Drawing.Size(88, 28)
        Me.wspalSave.TabIndex = 50
        Me.wspalSave.Text = "Save"
        Me.wspalSave.UseVisualStyleBackColor = True
        '
        'Converter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(514, 321)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Converter"
        Me.Text = ".pal ⇄ .wspal Converter"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.specifiedScale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.specifiedOffset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.specifiedDecimals, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.specifiedStep, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents convertedWSPAL As RichTextBox
    Friend WithEvents wspalTableName As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents palImport As Button
    Friend WithEvents palFilePath As TextBox
    Friend WithEvents palFileBrowse As Button
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents palSave As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents specifiedScale As NumericUpDown
    Friend WithEvents Label5 As Label
    Friend WithEvents specifiedOffset As NumericUpDown
    Friend WithEvents specifiedDecimals As NumericUpDown
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents specifiedStep As NumericUpDown
    Friend WithEvents specifiedProduct As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents specifiedUnit As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents convertedPAL As RichTextBox
    Friend WithEvents wspalImport As Button
    Friend WithEvents wspalFilePath As TextBox
    Friend WithEvents wspalFileBrowse As Button
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents wspalSave As Button
End Class
