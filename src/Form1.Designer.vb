<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.btn_Add_GST = New System.Windows.Forms.Button()
        Me.btn_Subtract_GST = New System.Windows.Forms.Button()
        Me.txt_Subtotal = New System.Windows.Forms.TextBox()
        Me.txt_GST = New System.Windows.Forms.TextBox()
        Me.txt_Total = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.opt_Option_4 = New System.Windows.Forms.RadioButton()
        Me.opt_Option_3 = New System.Windows.Forms.RadioButton()
        Me.opt_Option_2 = New System.Windows.Forms.RadioButton()
        Me.opt_Option_1 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl_GST = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_Amount = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btn_Reset_All = New System.Windows.Forms.Button()
        Me.btn_Exit = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Link_Email_Link = New System.Windows.Forms.LinkLabel()
        Me.GroupBox1.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_Add_GST
        '
        Me.btn_Add_GST.Location = New System.Drawing.Point(29, 111)
        Me.btn_Add_GST.Name = "btn_Add_GST"
        Me.btn_Add_GST.Size = New System.Drawing.Size(119, 27)
        Me.btn_Add_GST.TabIndex = 0
        Me.btn_Add_GST.Text = "Add GST"
        Me.btn_Add_GST.UseVisualStyleBackColor = True
        '
        'btn_Subtract_GST
        '
        Me.btn_Subtract_GST.Location = New System.Drawing.Point(178, 111)
        Me.btn_Subtract_GST.Name = "btn_Subtract_GST"
        Me.btn_Subtract_GST.Size = New System.Drawing.Size(119, 27)
        Me.btn_Subtract_GST.TabIndex = 1
        Me.btn_Subtract_GST.Text = "Subtract GST/VAT"
        Me.btn_Subtract_GST.UseVisualStyleBackColor = True
        '
        'txt_Subtotal
        '
        Me.txt_Subtotal.Location = New System.Drawing.Point(73, 164)
        Me.txt_Subtotal.Name = "txt_Subtotal"
        Me.txt_Subtotal.Size = New System.Drawing.Size(142, 20)
        Me.txt_Subtotal.TabIndex = 2
        '
        'txt_GST
        '
        Me.txt_GST.Location = New System.Drawing.Point(73, 192)
        Me.txt_GST.Name = "txt_GST"
        Me.txt_GST.Size = New System.Drawing.Size(142, 20)
        Me.txt_GST.TabIndex = 3
        '
        'txt_Total
        '
        Me.txt_Total.Location = New System.Drawing.Point(74, 219)
        Me.txt_Total.Name = "txt_Total"
        Me.txt_Total.Size = New System.Drawing.Size(141, 20)
        Me.txt_Total.TabIndex = 4
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.NumericUpDown1)
        Me.GroupBox1.Controls.Add(Me.opt_Option_4)
        Me.GroupBox1.Controls.Add(Me.opt_Option_3)
        Me.GroupBox1.Controls.Add(Me.opt_Option_2)
        Me.GroupBox1.Controls.Add(Me.opt_Option_1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 11)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(525, 50)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.DecimalPlaces = 2
        Me.NumericUpDown1.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDown1.Location = New System.Drawing.Point(448, 19)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(64, 20)
        Me.NumericUpDown1.TabIndex = 4
        Me.NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'opt_Option_4
        '
        Me.opt_Option_4.AutoSize = True
        Me.opt_Option_4.Location = New System.Drawing.Point(382, 19)
        Me.opt_Option_4.Name = "opt_Option_4"
        Me.opt_Option_4.Size = New System.Drawing.Size(60, 17)
        Me.opt_Option_4.TabIndex = 3
        Me.opt_Option_4.TabStop = True
        Me.opt_Option_4.Text = "Custom"
        Me.opt_Option_4.UseVisualStyleBackColor = True
        '
        'opt_Option_3
        '
        Me.opt_Option_3.AutoSize = True
        Me.opt_Option_3.Location = New System.Drawing.Point(229, 19)
        Me.opt_Option_3.Name = "opt_Option_3"
        Me.opt_Option_3.Size = New System.Drawing.Size(147, 17)
        Me.opt_Option_3.TabIndex = 2
        Me.opt_Option_3.TabStop = True
        Me.opt_Option_3.Text = "United Kingdom (UK) 20%"
        Me.opt_Option_3.UseVisualStyleBackColor = True
        '
        'opt_Option_2
        '
        Me.opt_Option_2.AutoSize = True
        Me.opt_Option_2.Location = New System.Drawing.Point(111, 19)
        Me.opt_Option_2.Name = "opt_Option_2"
        Me.opt_Option_2.Size = New System.Drawing.Size(112, 17)
        Me.opt_Option_2.TabIndex = 1
        Me.opt_Option_2.TabStop = True
        Me.opt_Option_2.Text = "New Zealand 15%"
        Me.opt_Option_2.UseVisualStyleBackColor = True
        '
        'opt_Option_1
        '
        Me.opt_Option_1.AutoSize = True
        Me.opt_Option_1.Location = New System.Drawing.Point(17, 19)
        Me.opt_Option_1.Name = "opt_Option_1"
        Me.opt_Option_1.Size = New System.Drawing.Size(88, 17)
        Me.opt_Option_1.TabIndex = 0
        Me.opt_Option_1.TabStop = True
        Me.opt_Option_1.Text = "Australia 10%"
        Me.opt_Option_1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(5, 167)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 17)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Subtotal:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_GST
        '
        Me.lbl_GST.Location = New System.Drawing.Point(5, 193)
        Me.lbl_GST.Name = "lbl_GST"
        Me.lbl_GST.Size = New System.Drawing.Size(62, 19)
        Me.lbl_GST.TabIndex = 7
        Me.lbl_GST.Text = "GST:"
        Me.lbl_GST.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(5, 219)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 22)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Total:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt_Amount
        '
        Me.txt_Amount.Location = New System.Drawing.Point(73, 67)
        Me.txt_Amount.Name = "txt_Amount"
        Me.txt_Amount.Size = New System.Drawing.Size(142, 20)
        Me.txt_Amount.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(13, 68)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 19)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Amount:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(13, 318)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(529, 20)
        Me.Label5.TabIndex = 11
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_Reset_All
        '
        Me.btn_Reset_All.Location = New System.Drawing.Point(422, 111)
        Me.btn_Reset_All.Name = "btn_Reset_All"
        Me.btn_Reset_All.Size = New System.Drawing.Size(119, 27)
        Me.btn_Reset_All.TabIndex = 12
        Me.btn_Reset_All.Text = "&Reset"
        Me.btn_Reset_All.UseVisualStyleBackColor = True
        '
        'btn_Exit
        '
        Me.btn_Exit.Location = New System.Drawing.Point(424, 215)
        Me.btn_Exit.Name = "btn_Exit"
        Me.btn_Exit.Size = New System.Drawing.Size(117, 27)
        Me.btn_Exit.TabIndex = 13
        Me.btn_Exit.Text = "E&xit"
        Me.btn_Exit.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 270)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(220, 18)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Web:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(237, 272)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(149, 13)
        Me.LinkLabel1.TabIndex = 15
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "https://www.freeware-tools.example/"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(12, 287)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(529, 31)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "Help, Modifications and bug reports to the email address above, please specify wh" & _
    "ich program and version or click the email link above."
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(197, 253)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 13)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Email:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Link_Email_Link
        '
        Me.Link_Email_Link.AutoSize = True
        Me.Link_Email_Link.Location = New System.Drawing.Point(236, 253)
        Me.Link_Email_Link.Name = "Link_Email_Link"
        Me.Link_Email_Link.Size = New System.Drawing.Size(127, 13)
        Me.Link_Email_Link.TabIndex = 19
        Me.Link_Email_Link.TabStop = True
        Me.Link_Email_Link.Text = "support@freeware-tools.example"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(553, 347)
        Me.Controls.Add(Me.Link_Email_Link)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btn_Exit)
        Me.Controls.Add(Me.btn_Reset_All)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt_Amount)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbl_GST)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txt_Total)
        Me.Controls.Add(Me.txt_GST)
        Me.Controls.Add(Me.txt_Subtotal)
        Me.Controls.Add(Me.btn_Subtract_GST)
        Me.Controls.Add(Me.btn_Add_GST)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GST/VAT Calculator - FREEWARE"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_Add_GST As System.Windows.Forms.Button
    Friend WithEvents btn_Subtract_GST As System.Windows.Forms.Button
    Friend WithEvents txt_Subtotal As System.Windows.Forms.TextBox
    Friend WithEvents txt_GST As System.Windows.Forms.TextBox
    Friend WithEvents txt_Total As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents opt_Option_4 As System.Windows.Forms.RadioButton
    Friend WithEvents opt_Option_3 As System.Windows.Forms.RadioButton
    Friend WithEvents opt_Option_2 As System.Windows.Forms.RadioButton
    Friend WithEvents opt_Option_1 As System.Windows.Forms.RadioButton
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_GST As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_Amount As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btn_Reset_All As System.Windows.Forms.Button
    Friend WithEvents btn_Exit As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Link_Email_Link As System.Windows.Forms.LinkLabel

End Class
