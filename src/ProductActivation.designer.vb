<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProductActivation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ProductActivation))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.key = New System.Windows.Forms.TextBox()
        Me.customerName = New System.Windows.Forms.TextBox()
        Me.email = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.validate = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.activate = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 152)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Product Key"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 123)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Email"
        '
        'key
        '
        Me.key.Location = New System.Drawing.Point(94, 149)
        Me.key.Name = "key"
        Me.key.Size = New System.Drawing.Size(222, 23)
        Me.key.TabIndex = 1
        '
        'customerName
        '
        Me.customerName.Location = New System.Drawing.Point(94, 178)
        Me.customerName.Name = "customerName"
        Me.customerName.ReadOnly = True
        Me.customerName.Size = New System.Drawing.Size(222, 23)
        Me.customerName.TabIndex = 3
        '
        'email
        '
        Me.email.Location = New System.Drawing.Point(94, 120)
        Me.email.Name = "email"
        Me.email.Size = New System.Drawing.Size(222, 23)
        Me.email.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 181)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Name"
        '
        'validate
        '
        Me.validate.Location = New System.Drawing.Point(322, 149)
        Me.validate.Name = "validate"
        Me.validate.Size = New System.Drawing.Size(75, 23)
        Me.validate.TabIndex = 2
        Me.validate.Text = "Validate"
        Me.validate.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(388, 96)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = resources.GetString("Label4.Text")
        '
        'activate
        '
        Me.activate.Enabled = False
        Me.activate.Location = New System.Drawing.Point(322, 178)
        Me.activate.Name = "activate"
        Me.activate.Size = New System.Drawing.Size(75, 23)
        Me.activate.TabIndex = 3
        Me.activate.Text = "Activate"
        Me.activate.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(322, 120)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "Purchase"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ProductActivation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(409, 219)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.activate)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.validate)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.email)
        Me.Controls.Add(Me.customerName)
        Me.Controls.Add(Me.key)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "ProductActivation"
        Me.Text = "Product Activation"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents key As TextBox
    Friend WithEvents customerName As TextBox
    Friend WithEvents email As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents validate As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents activate As Button
    Friend WithEvents Button1 As Button
End Class
