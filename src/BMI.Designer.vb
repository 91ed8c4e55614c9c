<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BMI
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BMI))
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Height = New System.Windows.Forms.TextBox
        Me.Weight = New System.Windows.Forms.TextBox
        Me.calculate = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.result_bmi = New System.Windows.Forms.TextBox
        Me.record = New System.Windows.Forms.Button
        Me.view = New System.Windows.Forms.Button
        Me.height_type = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.inches = New System.Windows.Forms.ComboBox
        Me.weight_type = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.interpretation_box = New System.Windows.Forms.TextBox
        Me.health_risks_box = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.feet = New System.Windows.Forms.ComboBox
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.LinkBehavior = System.Windows.Forms.LinkBehavior.AlwaysUnderline
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Blue
        Me.LinkLabel1.Location = New System.Drawing.Point(80, 9)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(199, 24)
        Me.LinkLabel1.TabIndex = 0
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Quickly Reduce BMI"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Height:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 99)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Weight:"
        '
        'Height
        '
        Me.Height.Location = New System.Drawing.Point(58, 59)
        Me.Height.Name = "Height"
        Me.Height.Size = New System.Drawing.Size(55, 20)
        Me.Height.TabIndex = 5
        '
        'Weight
        '
        Me.Weight.Location = New System.Drawing.Point(58, 96)
        Me.Weight.Name = "Weight"
        Me.Weight.Size = New System.Drawing.Size(55, 20)
        Me.Weight.TabIndex = 6
        '
        'calculate
        '
        Me.calculate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calculate.Location = New System.Drawing.Point(11, 138)
        Me.calculate.Name = "calculate"
        Me.calculate.Size = New System.Drawing.Size(75, 23)
        Me.calculate.TabIndex = 0
        Me.calculate.Text = "Calculate"
        Me.calculate.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 187)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Your BMI is:"
        '
        'result_bmi
        '
        Me.result_bmi.Location = New System.Drawing.Point(107, 179)
        Me.result_bmi.Name = "result_bmi"
        Me.result_bmi.ReadOnly = True
        Me.result_bmi.Size = New System.Drawing.Size(46, 20)
        Me.result_bmi.TabIndex = 9
        '
        'record
        '
        Me.record.Enabled = False
        Me.record.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.record.Location = New System.Drawing.Point(108, 138)
        Me.record.Name = "record"
        Me.record.Size = New System.Drawing.Size(92, 23)
        Me.record.TabIndex = 10
        Me.record.Text = "Record Now!"
        Me.record.UseVisualStyleBackColor = True
        '
        'view
        '
        Me.view.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.view.Location = New System.Drawing.Point(221, 138)
        Me.view.Name = "view"
        Me.view.Size = New System.Drawing.Size(90, 23)
        Me.view.TabIndex = 11
        Me.view.Text = "View Results"
        Me.view.UseVisualStyleBackColor = True
        '
        'height_type
        '
        Me.height_type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.height_type.FormattingEnabled = True
        Me.height_type.Location = New System.Drawing.Point(129, 59)
        Me.height_type.Name = "height_type"
        Me.height_type.Size = New System.Drawing.Size(78, 21)
        Me.height_type.TabIndex = 12
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(207, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(18, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "or"
        '
        'inches
        '
        Me.inches.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.inches.FormattingEnabled = True
        Me.inches.Items.AddRange(New Object() {"0 """, "1 """, "2 """, "3 """, "4 """, "5 """, "6 """, "7 """, "8 """, "9 """, "10 """, "11 """})
        Me.inches.Location = New System.Drawing.Point(277, 59)
        Me.inches.Name = "inches"
        Me.inches.Size = New System.Drawing.Size(44, 21)
        Me.inches.TabIndex = 15
        '
        'weight_type
        '
        Me.weight_type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.weight_type.FormattingEnabled = True
        Me.weight_type.Items.AddRange(New Object() {"pounds", "KG"})
        Me.weight_type.Location = New System.Drawing.Point(129, 96)
        Me.weight_type.Name = "weight_type"
        Me.weight_type.Size = New System.Drawing.Size(71, 21)
        Me.weight_type.TabIndex = 16
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 212)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(87, 13)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Interpretation:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 237)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(83, 13)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "Health Risks:"
        '
        'interpretation_box
        '
        Me.interpretation_box.Location = New System.Drawing.Point(107, 205)
        Me.interpretation_box.Name = "interpretation_box"
        Me.interpretation_box.ReadOnly = True
        Me.interpretation_box.Size = New System.Drawing.Size(118, 20)
        Me.interpretation_box.TabIndex = 21
        '
        'health_risks_box
        '
        Me.health_risks_box.Location = New System.Drawing.Point(107, 230)
        Me.health_risks_box.Name = "health_risks_box"
        Me.health_risks_box.ReadOnly = True
        Me.health_risks_box.Size = New System.Drawing.Size(118, 20)
        Me.health_risks_box.TabIndex = 22
        '
        'Button1
        '
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.ForeColor = System.Drawing.Color.Transparent
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(270, 206)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(41, 44)
        Me.Button1.TabIndex = 23
        Me.Button1.UseVisualStyleBackColor = True
        '
        'feet
        '
        Me.feet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.feet.FormattingEnabled = True
        Me.feet.Items.AddRange(New Object() {"1 '", "2 '", "3 '", "4 '", "5 ' ", "6 '", "7 '"})
        Me.feet.Location = New System.Drawing.Point(227, 59)
        Me.feet.Name = "feet"
        Me.feet.Size = New System.Drawing.Size(44, 21)
        Me.feet.TabIndex = 14
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.LinkBehavior = System.Windows.Forms.LinkBehavior.AlwaysUnderline
        Me.LinkLabel2.LinkColor = System.Drawing.Color.Blue
        Me.LinkLabel2.Location = New System.Drawing.Point(132, 33)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(91, 20)
        Me.LinkLabel2.TabIndex = 24
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "click here"
        '
        'BMI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(337, 271)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.health_risks_box)
        Me.Controls.Add(Me.interpretation_box)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.weight_type)
        Me.Controls.Add(Me.inches)
        Me.Controls.Add(Me.feet)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.height_type)
        Me.Controls.Add(Me.view)
        Me.Controls.Add(Me.record)
        Me.Controls.Add(Me.result_bmi)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.calculate)
        Me.Controls.Add(Me.Weight)
        Me.Controls.Add(Me.Height)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BMI"
        Me.Text = "BMI Calculator 1.0"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Height As System.Windows.Forms.TextBox
    Friend WithEvents Weight As System.Windows.Forms.TextBox
    Friend WithEvents calculate As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents result_bmi As System.Windows.Forms.TextBox
    Friend WithEvents record As System.Windows.Forms.Button
    Friend WithEvents view As System.Windows.Forms.Button
    Friend WithEvents height_type As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents inches As System.Windows.Forms.ComboBox
    Friend WithEvents weight_type As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents interpretation_box As System.Windows.Forms.TextBox
    Friend WithEvents health_risks_box As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents feet As System.Windows.Forms.ComboBox
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel


End Class
