<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GRX_Color_Table_Builder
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
        Me.components = New System.ComponentModel.Container()
        Me.ColorTypes = New System.Windows.Forms.ComboBox()
        Me.Value = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.B = New System.Windows.Forms.NumericUpDown()
        Me.G = New System.Windows.Forms.NumericUpDown()
        Me.R = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RGBA = New System.Windows.Forms.GroupBox()
        Me.RGBA_Cursor = New System.Windows.Forms.Button()
        Me.RGBA_preview = New System.Windows.Forms.Panel()
        Me.RGBA2 = New System.Windows.Forms.GroupBox()
        Me.RGBA2_Cursor = New System.Windows.Forms.Button()
        Me.RGBA2_preview = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.R2 = New System.Windows.Forms.NumericUpDown()
        Me.G2 = New System.Windows.Forms.NumericUpDown()
        Me.B2 = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RF_Value = New System.Windows.Forms.CheckBox()
        Me.Add = New System.Windows.Forms.Button()
        Me.RGBA_timer = New System.Windows.Forms.Timer(Me.components)
        Me.RGBA2_timer = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GRE = New System.Windows.Forms.RadioButton()
        Me.GR2A = New System.Windows.Forms.RadioButton()
        Me.GRL3 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DecimalVal = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Step_ = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Unit = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Product = New System.Windows.Forms.ComboBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TableProperties = New System.Windows.Forms.TabPage()
        Me.ImportTable = New System.Windows.Forms.TabPage()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ImportedTableView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Import = New System.Windows.Forms.Button()
        Me.FilePath = New System.Windows.Forms.TextBox()
        Me.FileBrowse = New System.Windows.Forms.Button()
        Me.ColorScheme = New System.Windows.Forms.TabPage()
        Me.ColorSchemeTable = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GenerateTable = New System.Windows.Forms.TabPage()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PalFile = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        CType(Me.Value, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.G, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RGBA.SuspendLayout()
        Me.RGBA2.SuspendLayout()
        CType(Me.R2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.G2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.B2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DecimalVal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Step_, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TableProperties.SuspendLayout()
        Me.ImportTable.SuspendLayout()
        CType(Me.ImportedTableView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ColorScheme.SuspendLayout()
        CType(Me.ColorSchemeTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GenerateTable.SuspendLayout()
        Me.SuspendLayout()
        '
        'ColorTypes
        '
        Me.ColorTypes.FormattingEnabled = True
        Me.ColorTypes.Items.AddRange(New Object() {"Color", "Color4", "SolidColor", "SolidColor4"})
        Me.ColorTypes.Location = New System.Drawing.Point(8, 38)
        Me.ColorTypes.Name = "ColorTypes"
        Me.ColorTypes.Size = New System.Drawing.Size(96, 24)
        Me.ColorTypes.TabIndex = 8
        '
        'Value
        '
        Me.Value.Location = New System.Drawing.Point(108, 38)
        Me.Value.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.Value.Minimum = New Decimal(New Integer() {999, 0, 0, -2147483648})
        Me.Value.Name = "Value"
        Me.Value.Size = New System.Drawing.Size(49, 23)
        Me.Value.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(5, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 16)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Color Type:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(116, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 16)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Value:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(62, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(47, 16)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Green:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(119, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 16)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Blue:"
        '
        'B
        '
        Me.B.Location = New System.Drawing.Point(122, 38)
        Me.B.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.B.Name = "B"
        Me.B.Size = New System.Drawing.Size(52, 23)
        Me.B.TabIndex = 11
        Me.B.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'G
        '
        Me.G.Location = New System.Drawing.Point(65, 38)
        Me.G.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.G.Name = "G"
        Me.G.Size = New System.Drawing.Size(52, 23)
        Me.G.TabIndex = 10
        Me.G.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'R
        '
        Me.R.Location = New System.Drawing.Point(8, 38)
        Me.R.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R.Name = "R"
        Me.R.Size = New System.Drawing.Size(52, 23)
        Me.R.TabIndex = 9
        Me.R.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 16)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Red:"
        '
        'RGBA
        '
        Me.RGBA.Controls.Add(Me.Button3)
        Me.RGBA.Controls.Add(Me.RGBA_Cursor)
        Me.RGBA.Controls.Add(Me.RGBA_preview)
        Me.RGBA.Controls.Add(Me.Label4)
        Me.RGBA.Controls.Add(Me.R)
        Me.RGBA.Controls.Add(Me.G)
        Me.RGBA.Controls.Add(Me.B)
        Me.RGBA.Controls.Add(Me.Label6)
        Me.RGBA.Controls.Add(Me.Label5)
        Me.RGBA.Location = New System.Drawing.Point(175, 6)
        Me.RGBA.Name = "RGBA"
        Me.RGBA.Size = New System.Drawing.Size(240, 118)
        Me.RGBA.TabIndex = 19
        Me.RGBA.TabStop = False
        Me.RGBA.Text = "RGB"
        '
        'RGBA_Cursor
        '
        Me.RGBA_Cursor.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGBA_Cursor.Location = New System.Drawing.Point(122, 65)
        Me.RGBA_Cursor.Name = "RGBA_Cursor"
        Me.RGBA_Cursor.Size = New System.Drawing.Size(108, 20)
        Me.RGBA_Cursor.TabIndex = 23
        Me.RGBA_Cursor.Text = "Get from Cursor"
        Me.RGBA_Cursor.UseVisualStyleBackColor = True
        '
        'RGBA_preview
        '
        Me.RGBA_preview.Location = New System.Drawing.Point(8, 67)
        Me.RGBA_preview.Name = "RGBA_preview"
        Me.RGBA_preview.Size = New System.Drawing.Size(108, 22)
        Me.RGBA_preview.TabIndex = 22
        '
        'RGBA2
        '
        Me.RGBA2.Controls.Add(Me.Button4)
        Me.RGBA2.Controls.Add(Me.RGBA2_Cursor)
        Me.RGBA2.Controls.Add(Me.RGBA2_preview)
        Me.RGBA2.Controls.Add(Me.Label8)
        Me.RGBA2.Controls.Add(Me.R2)
        Me.RGBA2.Controls.Add(Me.G2)
        Me.RGBA2.Controls.Add(Me.B2)
        Me.RGBA2.Controls.Add(Me.Label10)
        Me.RGBA2.Controls.Add(Me.Label11)
        Me.RGBA2.Location = New System.Drawing.Point(421, 6)
        Me.RGBA2.Name = "RGBA2"
        Me.RGBA2.Size = New System.Drawing.Size(240, 118)
        Me.RGBA2.TabIndex = 20
        Me.RGBA2.TabStop = False
        Me.RGBA2.Text = "RGB2 (Optional)"
        '
        'RGBA2_Cursor
        '
        Me.RGBA2_Cursor.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGBA2_Cursor.Location = New System.Drawing.Point(120, 66)
        Me.RGBA2_Cursor.Name = "RGBA2_Cursor"
        Me.RGBA2_Cursor.Size = New System.Drawing.Size(108, 20)
        Me.RGBA2_Cursor.TabIndex = 24
        Me.RGBA2_Cursor.Text = "Get from Cursor"
        Me.RGBA2_Cursor.UseVisualStyleBackColor = True
        '
        'RGBA2_preview
        '
        Me.RGBA2_preview.BackColor = System.Drawing.Color.Black
        Me.RGBA2_preview.Location = New System.Drawing.Point(8, 67)
        Me.RGBA2_preview.Name = "RGBA2_preview"
        Me.RGBA2_preview.Size = New System.Drawing.Size(108, 22)
        Me.RGBA2_preview.TabIndex = 23
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(5, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 16)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Red:"
        '
        'R2
        '
        Me.R2.Location = New System.Drawing.Point(8, 38)
        Me.R2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R2.Name = "R2"
        Me.R2.Size = New System.Drawing.Size(52, 23)
        Me.R2.TabIndex = 9
        '
        'G2
        '
        Me.G2.Location = New System.Drawing.Point(65, 38)
        Me.G2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.G2.Name = "G2"
        Me.G2.Size = New System.Drawing.Size(52, 23)
        Me.G2.TabIndex = 10
        '
        'B2
        '
        Me.B2.Location = New System.Drawing.Point(122, 38)
        Me.B2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.B2.Name = "B2"
        Me.B2.Size = New System.Drawing.Size(52, 23)
        Me.B2.TabIndex = 11
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(119, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(37, 16)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "Blue:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(62, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(47, 16)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "Green:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RF_Value)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ColorTypes)
        Me.GroupBox1.Controls.Add(Me.Value)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(163, 94)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        '
        'RF_Value
        '
        Me.RF_Value.AutoSize = True
        Me.RF_Value.Location = New System.Drawing.Point(8, 67)
        Me.RF_Value.Name = "RF_Value"
        Me.RF_Value.Size = New System.Drawing.Size(92, 20)
        Me.RF_Value.TabIndex = 14
        Me.RF_Value.Text = "Is RF Value"
        Me.RF_Value.UseVisualStyleBackColor = True
        '
        'Add
        '
        Me.Add.Location = New System.Drawing.Point(421, 130)
        Me.Add.Name = "Add"
        Me.Add.Size = New System.Drawing.Size(228, 27)
        Me.Add.TabIndex = 23
        Me.Add.Text = "Add Line"
        Me.Add.UseVisualStyleBackColor = True
        '
        'RGBA_timer
        '
        Me.RGBA_timer.Interval = 2000
        '
        'RGBA2_timer
        '
        Me.RGBA2_timer.Interval = 2000
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GRE)
        Me.GroupBox2.Controls.Add(Me.GR2A)
        Me.GroupBox2.Controls.Add(Me.GRL3)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 7)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(234, 139)
        Me.GroupBox2.TabIndex = 24
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Program:"
        '
        'GRE
        '
        Me.GRE.AutoSize = True
        Me.GRE.Location = New System.Drawing.Point(6, 75)
        Me.GRE.Name = "GRE"
        Me.GRE.Size = New System.Drawing.Size(72, 20)
        Me.GRE.TabIndex = 2
        Me.GRE.TabStop = True
        Me.GRE.Text = "GREarth"
        Me.GRE.UseVisualStyleBackColor = True
        '
        'GR2A
        '
        Me.GR2A.AutoSize = True
        Me.GR2A.Location = New System.Drawing.Point(6, 49)
        Me.GR2A.Name = "GR2A"
        Me.GR2A.Size = New System.Drawing.Size(119, 20)
        Me.GR2A.TabIndex = 1
        Me.GR2A.TabStop = True
        Me.GR2A.Text = "GR2Analyst 2.00"
        Me.GR2A.UseVisualStyleBackColor = True
        '
        'GRL3
        '
        Me.GRL3.AutoSize = True
        Me.GRL3.Location = New System.Drawing.Point(6, 23)
        Me.GRL3.Name = "GRL3"
        Me.GRL3.Size = New System.Drawing.Size(107, 20)
        Me.GRL3.TabIndex = 0
        Me.GRL3.TabStop = True
        Me.GRL3.Text = "GRLevel3 2.00"
        Me.GRL3.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.DecimalVal)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Step_)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Unit)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Product)
        Me.GroupBox3.Location = New System.Drawing.Point(246, 7)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(240, 139)
        Me.GroupBox3.TabIndex = 25
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Specifications:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 109)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 16)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Decimal:"
        '
        'DecimalVal
        '
        Me.DecimalVal.Location = New System.Drawing.Point(112, 108)
        Me.DecimalVal.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.DecimalVal.Name = "DecimalVal"
        Me.DecimalVal.Size = New System.Drawing.Size(105, 23)
        Me.DecimalVal.TabIndex = 11
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(5, 81)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(39, 16)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "Step:"
        '
        'Step_
        '
        Me.Step_.Location = New System.Drawing.Point(111, 79)
        Me.Step_.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.Step_.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Step_.Name = "Step_"
        Me.Step_.Size = New System.Drawing.Size(105, 23)
        Me.Step_.TabIndex = 8
        Me.Step_.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(5, 53)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 16)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "Units:"
        '
        'Unit
        '
        Me.Unit.FormattingEnabled = True
        Me.Unit.Location = New System.Drawing.Point(111, 51)
        Me.Unit.Name = "Unit"
        Me.Unit.Size = New System.Drawing.Size(106, 24)
        Me.Unit.Sorted = True
        Me.Unit.TabIndex = 5
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(5, 25)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 16)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "Product:"
        '
        'Product
        '
        Me.Product.FormattingEnabled = True
        Me.Product.Location = New System.Drawing.Point(111, 22)
        Me.Product.Name = "Product"
        Me.Product.Size = New System.Drawing.Size(106, 24)
        Me.Product.TabIndex = 3
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TableProperties)
        Me.TabControl1.Controls.Add(Me.ImportTable)
        Me.TabControl1.Controls.Add(Me.ColorScheme)
        Me.TabControl1.Controls.Add(Me.GenerateTable)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(663, 401)
        Me.TabControl1.TabIndex = 26
        '
        'TableProperties
        '
        Me.TableProperties.Controls.Add(Me.GroupBox2)
        Me.TableProperties.Controls.Add(Me.GroupBox3)
        Me.TableProperties.Location = New System.Drawing.Point(4, 25)
        Me.TableProperties.Name = "TableProperties"
        Me.TableProperties.Padding = New System.Windows.Forms.Padding(3)
        Me.TableProperties.Size = New System.Drawing.Size(655, 340)
        Me.TableProperties.TabIndex = 0
        Me.TableProperties.Text = "Table Properties"
        Me.TableProperties.UseVisualStyleBackColor = True
        '
        'ImportTable
        '
        Me.ImportTable.Controls.Add(Me.Label7)
        Me.ImportTable.Controls.Add(Me.Label19)
        Me.ImportTable.Controls.Add(Me.ImportedTableView)
        Me.ImportTable.Controls.Add(Me.Label15)
        Me.ImportTable.Controls.Add(Me.Label16)
        Me.ImportTable.Controls.Add(Me.Label17)
        Me.ImportTable.Controls.Add(Me.Label18)
        Me.ImportTable.Controls.Add(Me.Import)
        Me.ImportTable.Controls.Add(Me.FilePath)
        Me.ImportTable.Controls.Add(Me.FileBrowse)
        Me.ImportTable.Location = New System.Drawing.Point(4, 25)
        Me.ImportTable.Name = "ImportTable"
        Me.ImportTable.Padding = New System.Windows.Forms.Padding(3)
        Me.ImportTable.Size = New System.Drawing.Size(655, 349)
        Me.ImportTable.TabIndex = 3
        Me.ImportTable.Text = "Import Table"
        Me.ImportTable.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(382, 50)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(47, 16)
        Me.Label7.TabIndex = 36
        Me.Label7.Text = "Offset:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(454, 50)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(44, 16)
        Me.Label19.TabIndex = 35
        Me.Label19.Text = "Scale:"
        '
        'ImportedTableView
        '
        Me.ImportedTableView.AllowDrop = True
        Me.ImportedTableView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ImportedTableView.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.ImportedTableView.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.ImportedTableView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ImportedTableView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9})
        Me.ImportedTableView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.ImportedTableView.Location = New System.Drawing.Point(0, 85)
        Me.ImportedTableView.Name = "ImportedTableView"
        Me.ImportedTableView.RowHeadersWidth = 10
        Me.ImportedTableView.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ImportedTableView.Size = New System.Drawing.Size(655, 255)
        Me.ImportedTableView.TabIndex = 27
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Color Type"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 76
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Product Value"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 112
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "R"
        Me.DataGridViewTextBoxColumn3.HeaderText = "R"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 41
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "G"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 41
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "B"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 40
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "R2"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 48
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "G2"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 48
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "B2"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 47
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Table Preview"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 114
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(284, 50)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 16)
        Me.Label15.TabIndex = 34
        Me.Label15.Text = "Decimals:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(200, 50)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(39, 16)
        Me.Label16.TabIndex = 33
        Me.Label16.Text = "Step:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(111, 50)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(41, 16)
        Me.Label17.TabIndex = 32
        Me.Label17.Text = "Units:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(18, 50)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(60, 16)
        Me.Label18.TabIndex = 31
        Me.Label18.Text = "Product: "
        '
        'Import
        '
        Me.Import.Location = New System.Drawing.Point(560, 50)
        Me.Import.Margin = New System.Windows.Forms.Padding(4)
        Me.Import.Name = "Import"
        Me.Import.Size = New System.Drawing.Size(88, 28)
        Me.Import.TabIndex = 30
        Me.Import.Text = "Import"
        Me.Import.UseVisualStyleBackColor = True
        '
        'FilePath
        '
        Me.FilePath.Location = New System.Drawing.Point(17, 17)
        Me.FilePath.Name = "FilePath"
        Me.FilePath.Size = New System.Drawing.Size(536, 23)
        Me.FilePath.TabIndex = 29
        '
        'FileBrowse
        '
        Me.FileBrowse.Location = New System.Drawing.Point(560, 17)
        Me.FileBrowse.Margin = New System.Windows.Forms.Padding(4)
        Me.FileBrowse.Name = "FileBrowse"
        Me.FileBrowse.Size = New System.Drawing.Size(88, 28)
        Me.FileBrowse.TabIndex = 28
        Me.FileBrowse.Text = "Browse"
        Me.FileBrowse.UseVisualStyleBackColor = True
        '
        'ColorScheme
        '
        Me.ColorScheme.Controls.Add(Me.ColorSchemeTable)
        Me.ColorScheme.Controls.Add(Me.GroupBox1)
        Me.ColorScheme.Controls.Add(Me.Add)
        Me.ColorScheme.Controls.Add(Me.RGBA)
        Me.ColorScheme.Controls.Add(Me.RGBA2)
        Me.ColorScheme.Location = New System.Drawing.Point(4, 25)
        Me.ColorScheme.Name = "ColorScheme"
        Me.ColorScheme.Padding = New System.Windows.Forms.Padding(3)
        Me.ColorScheme.Size = New System.Drawing.Size(655, 372)
        Me.ColorScheme.TabIndex = 1
        Me.ColorScheme.Text = "Color Scheme"
        Me.ColorScheme.UseVisualStyleBackColor = True
        '
        'ColorSchemeTable
        '
        Me.ColorSchemeTable.AllowDrop = True
        Me.ColorSchemeTable.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ColorSchemeTable.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.ColorSchemeTable.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.ColorSchemeTable.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ColorSchemeTable.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18})
        Me.ColorSchemeTable.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.ColorSchemeTable.Location = New System.Drawing.Point(6, 163)
        Me.ColorSchemeTable.Name = "ColorSchemeTable"
        Me.ColorSchemeTable.RowHeadersWidth = 10
        Me.ColorSchemeTable.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ColorSchemeTable.Size = New System.Drawing.Size(643, 201)
        Me.ColorSchemeTable.TabIndex = 28
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Color Type"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Width = 76
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Product Value"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Width = 112
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "R"
        Me.DataGridViewTextBoxColumn12.HeaderText = "R"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Width = 41
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "G"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Width = 41
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "B"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Width = 40
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "R2"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Width = 48
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "G2"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Width = 48
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "B2"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Width = 47
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "Table Preview"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Width = 114
        '
        'GenerateTable
        '
        Me.GenerateTable.Controls.Add(Me.Button2)
        Me.GenerateTable.Controls.Add(Me.Button1)
        Me.GenerateTable.Controls.Add(Me.PalFile)
        Me.GenerateTable.Location = New System.Drawing.Point(4, 25)
        Me.GenerateTable.Name = "GenerateTable"
        Me.GenerateTable.Size = New System.Drawing.Size(655, 349)
        Me.GenerateTable.TabIndex = 2
        Me.GenerateTable.Text = "Generate Table"
        Me.GenerateTable.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(531, 11)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(118, 23)
        Me.Button2.TabIndex = 32
        Me.Button2.Text = "Publish/Save"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(410, 11)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(118, 23)
        Me.Button1.TabIndex = 31
        Me.Button1.Text = "Generate Table"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'PalFile
        '
        Me.PalFile.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PalFile.Location = New System.Drawing.Point(8, 40)
        Me.PalFile.Multiline = True
        Me.PalFile.Name = "PalFile"
        Me.PalFile.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.PalFile.Size = New System.Drawing.Size(644, 297)
        Me.PalFile.TabIndex = 30
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Filter = "Color Palette Files|*.pal"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(122, 87)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(108, 25)
        Me.Button3.TabIndex = 24
        Me.Button3.Text = "Color Picker"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(120, 87)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(108, 25)
        Me.Button4.TabIndex = 25
        Me.Button4.Text = "Color Picker"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'GRX_Color_Table_Builder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(665, 401)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "GRX_Color_Table_Builder"
        Me.ShowIcon = False
        Me.Text = "GRX Color Table Builder"
        CType(Me.Value, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.G, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RGBA.ResumeLayout(False)
        Me.RGBA.PerformLayout()
        Me.RGBA2.ResumeLayout(False)
        Me.RGBA2.PerformLayout()
        CType(Me.R2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.G2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.DecimalVal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Step_, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TableProperties.ResumeLayout(False)
        Me.ImportTable.ResumeLayout(False)
        Me.ImportTable.PerformLayout()
        CType(Me.ImportedTableView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ColorScheme.ResumeLayout(False)
        CType(Me.ColorSchemeTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GenerateTable.ResumeLayout(False)
        Me.GenerateTable.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ColorTypes As Windows.Forms.ComboBox
    Friend WithEvents Value As Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As Windows.Forms.Label
    Friend WithEvents Label3 As Windows.Forms.Label
    Friend WithEvents Label5 As Windows.Forms.Label
    Friend WithEvents Label6 As Windows.Forms.Label
    Friend WithEvents B As Windows.Forms.NumericUpDown
    Friend WithEvents G As Windows.Forms.NumericUpDown
    Friend WithEvents R As Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As Windows.Forms.Label
    Friend WithEvents RGBA As Windows.Forms.GroupBox
    Friend WithEvents RGBA2 As Windows.Forms.GroupBox
    Friend WithEvents Label8 As Windows.Forms.Label
    Friend WithEvents R2 As Windows.Forms.NumericUpDown
    Friend WithEvents G2 As Windows.Forms.NumericUpDown
    Friend WithEvents B2 As Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As Windows.Forms.Label
    Friend WithEvents Label11 As Windows.Forms.Label
    Friend WithEvents GroupBox1 As Windows.Forms.GroupBox
    Friend WithEvents RGBA_preview As Windows.Forms.Panel
    Friend WithEvents RGBA2_preview As Windows.Forms.Panel
    Friend WithEvents Add As Windows.Forms.Button
    Friend WithEvents RF_Value As Windows.Forms.CheckBox
    Friend WithEvents RGBA_Cursor As Windows.Forms.Button
    Friend WithEvents RGBA2_Cursor As Windows.Forms.Button
    Friend WithEvents RGBA_timer As Windows.Forms.Timer
    Friend WithEvents RGBA2_timer As Windows.Forms.Timer
    Friend WithEvents GroupBox2 As Windows.Forms.GroupBox
    Friend WithEvents GRE As Windows.Forms.RadioButton
    Friend WithEvents GR2A As Windows.Forms.RadioButton
    Friend WithEvents GRL3 As Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As Windows.Forms.GroupBox
    Friend WithEvents Label1 As Windows.Forms.Label
    Friend WithEvents DecimalVal As Windows.Forms.NumericUpDown
    Friend WithEvents Label12 As Windows.Forms.Label
    Friend WithEvents Step_ As Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As Windows.Forms.Label
    Friend WithEvents Unit As Windows.Forms.ComboBox
    Friend WithEvents Label14 As Windows.Forms.Label
    Friend WithEvents Product As Windows.Forms.ComboBox
    Friend WithEvents TabControl1 As Windows.Forms.TabControl
    Friend WithEvents TableProperties As Windows.Forms.TabPage
    Friend WithEvents ImportTable As Windows.Forms.TabPage
    Friend WithEvents ColorScheme As Windows.Forms.TabPage
    Friend WithEvents GenerateTable As Windows.Forms.TabPage
    Friend WithEvents Label15 As Windows.Forms.Label
    Friend WithEvents Label16 As Windows.Forms.Label
    Friend WithEvents Label17 As Windows.Forms.Label
    Friend WithEvents Label18 As Windows.Forms.Label
    Friend WithEvents Import As Windows.Forms.Button
    Friend WithEvents FilePath As Windows.Forms.TextBox
    Friend WithEvents FileBrowse As Windows.Forms.Button
    Friend WithEvents Button2 As Windows.Forms.Button
    Friend WithEvents Button1 As Windows.Forms.Button
    Friend WithEvents PalFile As Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As Windows.Forms.OpenFileDialog
    Friend WithEvents ImportedTableView As Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label19 As Windows.Forms.Label
    Friend WithEvents ColorSchemeTable As Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn10 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label7 As Windows.Forms.Label
    Friend WithEvents Button3 As Windows.Forms.Button
    Friend WithEvents Button4 As Windows.Forms.Button
End Class
