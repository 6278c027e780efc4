<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrintBarcode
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrintBarcode))
    Me.cmbPrinter = New System.Windows.Forms.ComboBox()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.cmbLabel = New System.Windows.Forms.ComboBox()
    Me.btnSave = New System.Windows.Forms.Button()
    Me.btnDel = New System.Windows.Forms.Button()
    Me.btnPrinter = New System.Windows.Forms.Button()
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    Me.ckDiv = New System.Windows.Forms.CheckBox()
    Me.txtW = New System.Windows.Forms.TextBox()
    Me.txtH = New System.Windows.Forms.TextBox()
    Me.txtHn = New System.Windows.Forms.TextBox()
    Me.Label5 = New System.Windows.Forms.Label()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.GroupBox2 = New System.Windows.Forms.GroupBox()
    Me.cmbComp = New System.Windows.Forms.ComboBox()
    Me.txtComp_f = New System.Windows.Forms.TextBox()
    Me.txtComp_y = New System.Windows.Forms.TextBox()
    Me.txtComp_x = New System.Windows.Forms.TextBox()
    Me.Label6 = New System.Windows.Forms.Label()
    Me.Label7 = New System.Windows.Forms.Label()
    Me.Label8 = New System.Windows.Forms.Label()
    Me.GroupBox3 = New System.Windows.Forms.GroupBox()
    Me.txtItem_f = New System.Windows.Forms.TextBox()
    Me.txtItem_y = New System.Windows.Forms.TextBox()
    Me.txtItem_x = New System.Windows.Forms.TextBox()
    Me.Label9 = New System.Windows.Forms.Label()
    Me.Label10 = New System.Windows.Forms.Label()
    Me.Label11 = New System.Windows.Forms.Label()
    Me.GroupBox4 = New System.Windows.Forms.GroupBox()
    Me.txtPrice_Curr = New System.Windows.Forms.TextBox()
    Me.Label15 = New System.Windows.Forms.Label()
    Me.txtPrice_f = New System.Windows.Forms.TextBox()
    Me.txtPrice_y = New System.Windows.Forms.TextBox()
    Me.txtPrice_x = New System.Windows.Forms.TextBox()
    Me.Label12 = New System.Windows.Forms.Label()
    Me.Label13 = New System.Windows.Forms.Label()
    Me.Label14 = New System.Windows.Forms.Label()
    Me.GroupBox5 = New System.Windows.Forms.GroupBox()
    Me.txtBar_tn = New System.Windows.Forms.TextBox()
    Me.Label20 = New System.Windows.Forms.Label()
    Me.txtBar_tk = New System.Windows.Forms.TextBox()
    Me.Label19 = New System.Windows.Forms.Label()
    Me.txtBar_H = New System.Windows.Forms.TextBox()
    Me.txtBar_y = New System.Windows.Forms.TextBox()
    Me.txtBar_x = New System.Windows.Forms.TextBox()
    Me.Label16 = New System.Windows.Forms.Label()
    Me.Label17 = New System.Windows.Forms.Label()
    Me.Label18 = New System.Windows.Forms.Label()
    Me.txtLabelsCount = New System.Windows.Forms.TextBox()
    Me.Label21 = New System.Windows.Forms.Label()
    Me.btnPrint = New System.Windows.Forms.Button()
    Me.txtInfo = New System.Windows.Forms.TextBox()
    Me.cmbPT = New System.Windows.Forms.ComboBox()
    Me.GroupBox6 = New System.Windows.Forms.GroupBox()
    Me.txtPrice_fD2 = New System.Windows.Forms.TextBox()
    Me.txtPrice_yD2 = New System.Windows.Forms.TextBox()
    Me.txtPrice_xD2 = New System.Windows.Forms.TextBox()
    Me.Label23 = New System.Windows.Forms.Label()
    Me.Label24 = New System.Windows.Forms.Label()
    Me.Label25 = New System.Windows.Forms.Label()
    Me.GroupBox7 = New System.Windows.Forms.GroupBox()
    Me.txtPrice_fD1 = New System.Windows.Forms.TextBox()
    Me.txtPrice_yD1 = New System.Windows.Forms.TextBox()
    Me.txtPrice_xD1 = New System.Windows.Forms.TextBox()
    Me.Label22 = New System.Windows.Forms.Label()
    Me.Label26 = New System.Windows.Forms.Label()
    Me.Label27 = New System.Windows.Forms.Label()
    Me.GroupBox1.SuspendLayout()
    Me.GroupBox2.SuspendLayout()
    Me.GroupBox3.SuspendLayout()
    Me.GroupBox4.SuspendLayout()
    Me.GroupBox5.SuspendLayout()
    Me.GroupBox6.SuspendLayout()
    Me.GroupBox7.SuspendLayout()
    Me.SuspendLayout()
    '
    'cmbPrinter
    '
    Me.cmbPrinter.FormattingEnabled = True
    Me.cmbPrinter.Location = New System.Drawing.Point(225, 47)
    Me.cmbPrinter.Name = "cmbPrinter"
    Me.cmbPrinter.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.cmbPrinter.Size = New System.Drawing.Size(306, 24)
    Me.cmbPrinter.TabIndex = 0
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.ForeColor = System.Drawing.Color.White
    Me.Label1.Location = New System.Drawing.Point(535, 50)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(84, 16)
    Me.Label1.TabIndex = 1
    Me.Label1.Text = "اسم الطابعة"
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.ForeColor = System.Drawing.Color.White
    Me.Label2.Location = New System.Drawing.Point(537, 15)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(76, 16)
    Me.Label2.TabIndex = 3
    Me.Label2.Text = "اسم الطابع"
    '
    'cmbLabel
    '
    Me.cmbLabel.FormattingEnabled = True
    Me.cmbLabel.Location = New System.Drawing.Point(225, 12)
    Me.cmbLabel.Name = "cmbLabel"
    Me.cmbLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.cmbLabel.Size = New System.Drawing.Size(306, 24)
    Me.cmbLabel.TabIndex = 2
    '
    'btnSave
    '
    Me.btnSave.Location = New System.Drawing.Point(129, 12)
    Me.btnSave.Name = "btnSave"
    Me.btnSave.Size = New System.Drawing.Size(90, 24)
    Me.btnSave.TabIndex = 4
    Me.btnSave.Text = "حفظ"
    Me.btnSave.UseVisualStyleBackColor = True
    '
    'btnDel
    '
    Me.btnDel.Location = New System.Drawing.Point(33, 12)
    Me.btnDel.Name = "btnDel"
    Me.btnDel.Size = New System.Drawing.Size(90, 24)
    Me.btnDel.TabIndex = 5
    Me.btnDel.Text = "حذف"
    Me.btnDel.UseVisualStyleBackColor = True
    '
    'btnPrinter
    '
    Me.btnPrinter.Location = New System.Drawing.Point(129, 47)
    Me.btnPrinter.Name = "btnPrinter"
    Me.btnPrinter.Size = New System.Drawing.Size(90, 25)
    Me.btnPrinter.TabIndex = 6
    Me.btnPrinter.Text = "فتح الطابعة"
    Me.btnPrinter.UseVisualStyleBackColor = True
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.ckDiv)
    Me.GroupBox1.Controls.Add(Me.txtW)
    Me.GroupBox1.Controls.Add(Me.txtH)
    Me.GroupBox1.Controls.Add(Me.txtHn)
    Me.GroupBox1.Controls.Add(Me.Label5)
    Me.GroupBox1.Controls.Add(Me.Label4)
    Me.GroupBox1.Controls.Add(Me.Label3)
    Me.GroupBox1.ForeColor = System.Drawing.Color.White
    Me.GroupBox1.Location = New System.Drawing.Point(400, 86)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(231, 108)
    Me.GroupBox1.TabIndex = 7
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "مقاس الطابع بالملي"
    '
    'ckDiv
    '
    Me.ckDiv.AutoSize = True
    Me.ckDiv.Location = New System.Drawing.Point(152, 72)
    Me.ckDiv.Name = "ckDiv"
    Me.ckDiv.Size = New System.Drawing.Size(62, 17)
    Me.ckDiv.TabIndex = 10
    Me.ckDiv.Text = "مقسوم"
    Me.ckDiv.UseVisualStyleBackColor = True
    '
    'txtW
    '
    Me.txtW.Location = New System.Drawing.Point(16, 50)
    Me.txtW.Name = "txtW"
    Me.txtW.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtW.Size = New System.Drawing.Size(64, 23)
    Me.txtW.TabIndex = 9
    Me.txtW.Text = "40"
    Me.txtW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'txtH
    '
    Me.txtH.Location = New System.Drawing.Point(16, 76)
    Me.txtH.Name = "txtH"
    Me.txtH.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtH.Size = New System.Drawing.Size(64, 23)
    Me.txtH.TabIndex = 8
    Me.txtH.Text = "25"
    Me.txtH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'txtHn
    '
    Me.txtHn.Location = New System.Drawing.Point(16, 23)
    Me.txtHn.Name = "txtHn"
    Me.txtHn.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtHn.Size = New System.Drawing.Size(64, 23)
    Me.txtHn.TabIndex = 7
    Me.txtHn.Text = "15"
    Me.txtHn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'Label5
    '
    Me.Label5.AutoSize = True
    Me.Label5.ForeColor = System.Drawing.Color.White
    Me.Label5.Location = New System.Drawing.Point(85, 26)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(93, 16)
    Me.Label5.TabIndex = 6
    Me.Label5.Text = "حرارة الطباعة"
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.ForeColor = System.Drawing.Color.White
    Me.Label4.Location = New System.Drawing.Point(85, 53)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(49, 16)
    Me.Label4.TabIndex = 5
    Me.Label4.Text = "العرض"
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.ForeColor = System.Drawing.Color.White
    Me.Label3.Location = New System.Drawing.Point(86, 79)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(44, 16)
    Me.Label3.TabIndex = 4
    Me.Label3.Text = "الطول"
    '
    'GroupBox2
    '
    Me.GroupBox2.Controls.Add(Me.cmbComp)
    Me.GroupBox2.Controls.Add(Me.txtComp_f)
    Me.GroupBox2.Controls.Add(Me.txtComp_y)
    Me.GroupBox2.Controls.Add(Me.txtComp_x)
    Me.GroupBox2.Controls.Add(Me.Label6)
    Me.GroupBox2.Controls.Add(Me.Label7)
    Me.GroupBox2.Controls.Add(Me.Label8)
    Me.GroupBox2.ForeColor = System.Drawing.Color.White
    Me.GroupBox2.Location = New System.Drawing.Point(12, 86)
    Me.GroupBox2.Name = "GroupBox2"
    Me.GroupBox2.Size = New System.Drawing.Size(382, 108)
    Me.GroupBox2.TabIndex = 8
    Me.GroupBox2.TabStop = False
    Me.GroupBox2.Text = "اسم الشركة"
    '
    'cmbComp
    '
    Me.cmbComp.FormattingEnabled = True
    Me.cmbComp.Location = New System.Drawing.Point(29, 34)
    Me.cmbComp.Name = "cmbComp"
    Me.cmbComp.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.cmbComp.Size = New System.Drawing.Size(337, 24)
    Me.cmbComp.TabIndex = 10
    '
    'txtComp_f
    '
    Me.txtComp_f.Location = New System.Drawing.Point(190, 72)
    Me.txtComp_f.Name = "txtComp_f"
    Me.txtComp_f.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtComp_f.Size = New System.Drawing.Size(82, 23)
    Me.txtComp_f.TabIndex = 9
    Me.txtComp_f.Text = "8"
    Me.txtComp_f.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'txtComp_y
    '
    Me.txtComp_y.Location = New System.Drawing.Point(117, 72)
    Me.txtComp_y.Name = "txtComp_y"
    Me.txtComp_y.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtComp_y.Size = New System.Drawing.Size(67, 23)
    Me.txtComp_y.TabIndex = 8
    Me.txtComp_y.Text = "3"
    Me.txtComp_y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'txtComp_x
    '
    Me.txtComp_x.Location = New System.Drawing.Point(29, 71)
    Me.txtComp_x.Name = "txtComp_x"
    Me.txtComp_x.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtComp_x.Size = New System.Drawing.Size(59, 23)
    Me.txtComp_x.TabIndex = 7
    Me.txtComp_x.Text = "2"
    Me.txtComp_x.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'Label6
    '
    Me.Label6.AutoSize = True
    Me.Label6.ForeColor = System.Drawing.Color.White
    Me.Label6.Location = New System.Drawing.Point(6, 74)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(17, 16)
    Me.Label6.TabIndex = 6
    Me.Label6.Text = "X"
    '
    'Label7
    '
    Me.Label7.AutoSize = True
    Me.Label7.ForeColor = System.Drawing.Color.White
    Me.Label7.Location = New System.Drawing.Point(278, 75)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(37, 16)
    Me.Label7.TabIndex = 5
    Me.Label7.Text = "الخط"
    '
    'Label8
    '
    Me.Label8.AutoSize = True
    Me.Label8.ForeColor = System.Drawing.Color.White
    Me.Label8.Location = New System.Drawing.Point(94, 75)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(17, 16)
    Me.Label8.TabIndex = 4
    Me.Label8.Text = "Y"
    '
    'GroupBox3
    '
    Me.GroupBox3.Controls.Add(Me.txtItem_f)
    Me.GroupBox3.Controls.Add(Me.txtItem_y)
    Me.GroupBox3.Controls.Add(Me.txtItem_x)
    Me.GroupBox3.Controls.Add(Me.Label9)
    Me.GroupBox3.Controls.Add(Me.Label10)
    Me.GroupBox3.Controls.Add(Me.Label11)
    Me.GroupBox3.ForeColor = System.Drawing.Color.White
    Me.GroupBox3.Location = New System.Drawing.Point(12, 200)
    Me.GroupBox3.Name = "GroupBox3"
    Me.GroupBox3.Size = New System.Drawing.Size(382, 71)
    Me.GroupBox3.TabIndex = 9
    Me.GroupBox3.TabStop = False
    Me.GroupBox3.Text = "مقاسات اسم الصنف"
    '
    'txtItem_f
    '
    Me.txtItem_f.Location = New System.Drawing.Point(190, 33)
    Me.txtItem_f.Name = "txtItem_f"
    Me.txtItem_f.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtItem_f.Size = New System.Drawing.Size(82, 23)
    Me.txtItem_f.TabIndex = 9
    Me.txtItem_f.Text = "7"
    Me.txtItem_f.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'txtItem_y
    '
    Me.txtItem_y.Location = New System.Drawing.Point(117, 33)
    Me.txtItem_y.Name = "txtItem_y"
    Me.txtItem_y.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtItem_y.Size = New System.Drawing.Size(67, 23)
    Me.txtItem_y.TabIndex = 8
    Me.txtItem_y.Text = "8"
    Me.txtItem_y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'txtItem_x
    '
    Me.txtItem_x.Location = New System.Drawing.Point(29, 32)
    Me.txtItem_x.Name = "txtItem_x"
    Me.txtItem_x.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtItem_x.Size = New System.Drawing.Size(59, 23)
    Me.txtItem_x.TabIndex = 7
    Me.txtItem_x.Text = "2"
    Me.txtItem_x.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'Label9
    '
    Me.Label9.AutoSize = True
    Me.Label9.ForeColor = System.Drawing.Color.White
    Me.Label9.Location = New System.Drawing.Point(6, 35)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(17, 16)
    Me.Label9.TabIndex = 6
    Me.Label9.Text = "X"
    '
    'Label10
    '
    Me.Label10.AutoSize = True
    Me.Label10.ForeColor = System.Drawing.Color.White
    Me.Label10.Location = New System.Drawing.Point(278, 36)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.Size(37, 16)
    Me.Label10.TabIndex = 5
    Me.Label10.Text = "الخط"
    '
    'Label11
    '
    Me.Label11.AutoSize = True
    Me.Label11.ForeColor = System.Drawing.Color.White
    Me.Label11.Location = New System.Drawing.Point(94, 36)
    Me.Label11.Name = "Label11"
    Me.Label11.Size = New System.Drawing.Size(17, 16)
    Me.Label11.TabIndex = 4
    Me.Label11.Text = "Y"
    '
    'GroupBox4
    '
    Me.GroupBox4.Controls.Add(Me.txtPrice_Curr)
    Me.GroupBox4.Controls.Add(Me.Label15)
    Me.GroupBox4.Controls.Add(Me.txtPrice_f)
    Me.GroupBox4.Controls.Add(Me.txtPrice_y)
    Me.GroupBox4.Controls.Add(Me.txtPrice_x)
    Me.GroupBox4.Controls.Add(Me.Label12)
    Me.GroupBox4.Controls.Add(Me.Label13)
    Me.GroupBox4.Controls.Add(Me.Label14)
    Me.GroupBox4.ForeColor = System.Drawing.Color.White
    Me.GroupBox4.Location = New System.Drawing.Point(12, 277)
    Me.GroupBox4.Name = "GroupBox4"
    Me.GroupBox4.Size = New System.Drawing.Size(382, 71)
    Me.GroupBox4.TabIndex = 10
    Me.GroupBox4.TabStop = False
    Me.GroupBox4.Text = "مقاسات السعر"
    '
    'txtPrice_Curr
    '
    Me.txtPrice_Curr.Location = New System.Drawing.Point(307, 42)
    Me.txtPrice_Curr.Name = "txtPrice_Curr"
    Me.txtPrice_Curr.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtPrice_Curr.Size = New System.Drawing.Size(68, 23)
    Me.txtPrice_Curr.TabIndex = 11
    Me.txtPrice_Curr.Text = "LE"
    Me.txtPrice_Curr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'Label15
    '
    Me.Label15.AutoSize = True
    Me.Label15.ForeColor = System.Drawing.Color.White
    Me.Label15.Location = New System.Drawing.Point(322, 23)
    Me.Label15.Name = "Label15"
    Me.Label15.Size = New System.Drawing.Size(47, 16)
    Me.Label15.TabIndex = 10
    Me.Label15.Text = "العملة"
    '
    'txtPrice_f
    '
    Me.txtPrice_f.Location = New System.Drawing.Point(190, 33)
    Me.txtPrice_f.Name = "txtPrice_f"
    Me.txtPrice_f.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtPrice_f.Size = New System.Drawing.Size(68, 23)
    Me.txtPrice_f.TabIndex = 9
    Me.txtPrice_f.Text = "8"
    Me.txtPrice_f.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'txtPrice_y
    '
    Me.txtPrice_y.Location = New System.Drawing.Point(117, 33)
    Me.txtPrice_y.Name = "txtPrice_y"
    Me.txtPrice_y.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtPrice_y.Size = New System.Drawing.Size(67, 23)
    Me.txtPrice_y.TabIndex = 8
    Me.txtPrice_y.Text = "12"
    Me.txtPrice_y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'txtPrice_x
    '
    Me.txtPrice_x.Location = New System.Drawing.Point(29, 32)
    Me.txtPrice_x.Name = "txtPrice_x"
    Me.txtPrice_x.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtPrice_x.Size = New System.Drawing.Size(59, 23)
    Me.txtPrice_x.TabIndex = 7
    Me.txtPrice_x.Text = "5"
    Me.txtPrice_x.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'Label12
    '
    Me.Label12.AutoSize = True
    Me.Label12.ForeColor = System.Drawing.Color.White
    Me.Label12.Location = New System.Drawing.Point(6, 35)
    Me.Label12.Name = "Label12"
    Me.Label12.Size = New System.Drawing.Size(17, 16)
    Me.Label12.TabIndex = 6
    Me.Label12.Text = "X"
    '
    'Label13
    '
    Me.Label13.AutoSize = True
    Me.Label13.ForeColor = System.Drawing.Color.White
    Me.Label13.Location = New System.Drawing.Point(264, 36)
    Me.Label13.Name = "Label13"
    Me.Label13.Size = New System.Drawing.Size(37, 16)
    Me.Label13.TabIndex = 5
    Me.Label13.Text = "الخط"
    '
    'Label14
    '
    Me.Label14.AutoSize = True
    Me.Label14.ForeColor = System.Drawing.Color.White
    Me.Label14.Location = New System.Drawing.Point(94, 36)
    Me.Label14.Name = "Label14"
    Me.Label14.Size = New System.Drawing.Size(17, 16)
    Me.Label14.TabIndex = 4
    Me.Label14.Text = "Y"
    '
    'GroupBox5
    '
    Me.GroupBox5.Controls.Add(Me.txtBar_tn)
    Me.GroupBox5.Controls.Add(Me.Label20)
    Me.GroupBox5.Controls.Add(Me.txtBar_tk)
    Me.GroupBox5.Controls.Add(Me.Label19)
    Me.GroupBox5.Controls.Add(Me.txtBar_H)
    Me.GroupBox5.Controls.Add(Me.txtBar_y)
    Me.GroupBox5.Controls.Add(Me.txtBar_x)
    Me.GroupBox5.Controls.Add(Me.Label16)
    Me.GroupBox5.Controls.Add(Me.Label17)
    Me.GroupBox5.Controls.Add(Me.Label18)
    Me.GroupBox5.ForeColor = System.Drawing.Color.White
    Me.GroupBox5.Location = New System.Drawing.Point(400, 200)
    Me.GroupBox5.Name = "GroupBox5"
    Me.GroupBox5.Size = New System.Drawing.Size(231, 148)
    Me.GroupBox5.TabIndex = 11
    Me.GroupBox5.TabStop = False
    Me.GroupBox5.Text = "مقاسات الباركود"
    '
    'txtBar_tn
    '
    Me.txtBar_tn.Location = New System.Drawing.Point(130, 120)
    Me.txtBar_tn.Name = "txtBar_tn"
    Me.txtBar_tn.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtBar_tn.Size = New System.Drawing.Size(41, 23)
    Me.txtBar_tn.TabIndex = 13
    Me.txtBar_tn.Text = "3"
    Me.txtBar_tn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'Label20
    '
    Me.Label20.AutoSize = True
    Me.Label20.ForeColor = System.Drawing.Color.White
    Me.Label20.Location = New System.Drawing.Point(6, 123)
    Me.Label20.Name = "Label20"
    Me.Label20.Size = New System.Drawing.Size(108, 16)
    Me.Label20.TabIndex = 12
    Me.Label20.Text = "Wide Bar Width"
    '
    'txtBar_tk
    '
    Me.txtBar_tk.Location = New System.Drawing.Point(130, 91)
    Me.txtBar_tk.Name = "txtBar_tk"
    Me.txtBar_tk.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtBar_tk.Size = New System.Drawing.Size(41, 23)
    Me.txtBar_tk.TabIndex = 11
    Me.txtBar_tk.Text = "1"
    Me.txtBar_tk.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'Label19
    '
    Me.Label19.AutoSize = True
    Me.Label19.ForeColor = System.Drawing.Color.White
    Me.Label19.Location = New System.Drawing.Point(6, 94)
    Me.Label19.Name = "Label19"
    Me.Label19.Size = New System.Drawing.Size(123, 16)
    Me.Label19.TabIndex = 10
    Me.Label19.Text = "Narrow Bar Width"
    '
    'txtBar_H
    '
    Me.txtBar_H.Location = New System.Drawing.Point(102, 32)
    Me.txtBar_H.Name = "txtBar_H"
    Me.txtBar_H.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtBar_H.Size = New System.Drawing.Size(69, 23)
    Me.txtBar_H.TabIndex = 9
    Me.txtBar_H.Text = "10"
    Me.txtBar_H.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'txtBar_y
    '
    Me.txtBar_y.Location = New System.Drawing.Point(29, 61)
    Me.txtBar_y.Name = "txtBar_y"
    Me.txtBar_y.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtBar_y.Size = New System.Drawing.Size(67, 23)
    Me.txtBar_y.TabIndex = 8
    Me.txtBar_y.Text = "10"
    Me.txtBar_y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'txtBar_x
    '
    Me.txtBar_x.Location = New System.Drawing.Point(29, 32)
    Me.txtBar_x.Name = "txtBar_x"
    Me.txtBar_x.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtBar_x.Size = New System.Drawing.Size(67, 23)
    Me.txtBar_x.TabIndex = 7
    Me.txtBar_x.Text = "20"
    Me.txtBar_x.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'Label16
    '
    Me.Label16.AutoSize = True
    Me.Label16.ForeColor = System.Drawing.Color.White
    Me.Label16.Location = New System.Drawing.Point(6, 35)
    Me.Label16.Name = "Label16"
    Me.Label16.Size = New System.Drawing.Size(17, 16)
    Me.Label16.TabIndex = 6
    Me.Label16.Text = "X"
    '
    'Label17
    '
    Me.Label17.AutoSize = True
    Me.Label17.ForeColor = System.Drawing.Color.White
    Me.Label17.Location = New System.Drawing.Point(177, 35)
    Me.Label17.Name = "Label17"
    Me.Label17.Size = New System.Drawing.Size(42, 16)
    Me.Label17.TabIndex = 5
    Me.Label17.Text = "ارتفاع"
    '
    'Label18
    '
    Me.Label18.AutoSize = True
    Me.Label18.ForeColor = System.Drawing.Color.White
    Me.Label18.Location = New System.Drawing.Point(6, 63)
    Me.Label18.Name = "Label18"
    Me.Label18.Size = New System.Drawing.Size(17, 16)
    Me.Label18.TabIndex = 4
    Me.Label18.Text = "Y"
    '
    'txtLabelsCount
    '
    Me.txtLabelsCount.Location = New System.Drawing.Point(672, 233)
    Me.txtLabelsCount.Name = "txtLabelsCount"
    Me.txtLabelsCount.ReadOnly = True
    Me.txtLabelsCount.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtLabelsCount.Size = New System.Drawing.Size(64, 23)
    Me.txtLabelsCount.TabIndex = 13
    Me.txtLabelsCount.Text = "0"
    Me.txtLabelsCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'Label21
    '
    Me.Label21.AutoSize = True
    Me.Label21.ForeColor = System.Drawing.Color.White
    Me.Label21.Location = New System.Drawing.Point(659, 200)
    Me.Label21.Name = "Label21"
    Me.Label21.Size = New System.Drawing.Size(94, 16)
    Me.Label21.TabIndex = 12
    Me.Label21.Text = "العدد المطلوب"
    '
    'btnPrint
    '
    Me.btnPrint.Location = New System.Drawing.Point(638, 45)
    Me.btnPrint.Name = "btnPrint"
    Me.btnPrint.Size = New System.Drawing.Size(124, 72)
    Me.btnPrint.TabIndex = 14
    Me.btnPrint.Text = "طباعة"
    Me.btnPrint.UseVisualStyleBackColor = True
    '
    'txtInfo
    '
    Me.txtInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.txtInfo.Location = New System.Drawing.Point(12, 440)
    Me.txtInfo.Name = "txtInfo"
    Me.txtInfo.ReadOnly = True
    Me.txtInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtInfo.Size = New System.Drawing.Size(750, 23)
    Me.txtInfo.TabIndex = 15
    Me.txtInfo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'cmbPT
    '
    Me.cmbPT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cmbPT.FormattingEnabled = True
    Me.cmbPT.Items.AddRange(New Object() {"ELTRON", "GPRINTER", "TSC"})
    Me.cmbPT.Location = New System.Drawing.Point(638, 15)
    Me.cmbPT.Name = "cmbPT"
    Me.cmbPT.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.cmbPT.Size = New System.Drawing.Size(124, 24)
    Me.cmbPT.TabIndex = 16
    '
    'GroupBox6
    '
    Me.GroupBox6.BackColor = System.Drawing.Color.Black
    Me.GroupBox6.Controls.Add(Me.txtPrice_fD2)
    Me.GroupBox6.Controls.Add(Me.txtPrice_yD2)
    Me.GroupBox6.Controls.Add(Me.txtPrice_xD2)
    Me.GroupBox6.Controls.Add(Me.Label23)
    Me.GroupBox6.Controls.Add(Me.Label24)
    Me.GroupBox6.Controls.Add(Me.Label25)
    Me.GroupBox6.ForeColor = System.Drawing.Color.White
    Me.GroupBox6.Location = New System.Drawing.Point(335, 363)
    Me.GroupBox6.Name = "GroupBox6"
    Me.GroupBox6.Size = New System.Drawing.Size(317, 71)
    Me.GroupBox6.TabIndex = 17
    Me.GroupBox6.TabStop = False
    Me.GroupBox6.Text = "مقاسات السعر بعد الخصم"
    '
    'txtPrice_fD2
    '
    Me.txtPrice_fD2.Location = New System.Drawing.Point(190, 33)
    Me.txtPrice_fD2.Name = "txtPrice_fD2"
    Me.txtPrice_fD2.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtPrice_fD2.Size = New System.Drawing.Size(68, 23)
    Me.txtPrice_fD2.TabIndex = 9
    Me.txtPrice_fD2.Text = "8"
    Me.txtPrice_fD2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'txtPrice_yD2
    '
    Me.txtPrice_yD2.Location = New System.Drawing.Point(117, 33)
    Me.txtPrice_yD2.Name = "txtPrice_yD2"
    Me.txtPrice_yD2.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtPrice_yD2.Size = New System.Drawing.Size(67, 23)
    Me.txtPrice_yD2.TabIndex = 8
    Me.txtPrice_yD2.Text = "12"
    Me.txtPrice_yD2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'txtPrice_xD2
    '
    Me.txtPrice_xD2.Location = New System.Drawing.Point(29, 32)
    Me.txtPrice_xD2.Name = "txtPrice_xD2"
    Me.txtPrice_xD2.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtPrice_xD2.Size = New System.Drawing.Size(59, 23)
    Me.txtPrice_xD2.TabIndex = 7
    Me.txtPrice_xD2.Text = "5"
    Me.txtPrice_xD2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'Label23
    '
    Me.Label23.AutoSize = True
    Me.Label23.ForeColor = System.Drawing.Color.White
    Me.Label23.Location = New System.Drawing.Point(6, 35)
    Me.Label23.Name = "Label23"
    Me.Label23.Size = New System.Drawing.Size(17, 16)
    Me.Label23.TabIndex = 6
    Me.Label23.Text = "X"
    '
    'Label24
    '
    Me.Label24.AutoSize = True
    Me.Label24.ForeColor = System.Drawing.Color.White
    Me.Label24.Location = New System.Drawing.Point(264, 36)
    Me.Label24.Name = "Label24"
    Me.Label24.Size = New System.Drawing.Size(37, 16)
    Me.Label24.TabIndex = 5
    Me.Label24.Text = "الخط"
    '
    'Label25
    '
    Me.Label25.AutoSize = True
    Me.Label25.ForeColor = System.Drawing.Color.White
    Me.Label25.Location = New System.Drawing.Point(94, 36)
    Me.Label25.Name = "Label25"
    Me.Label25.Size = New System.Drawing.Size(17, 16)
    Me.Label25.TabIndex = 4
    Me.Label25.Text = "Y"
    '
    'GroupBox7
    '
    Me.GroupBox7.BackColor = System.Drawing.Color.Black
    Me.GroupBox7.Controls.Add(Me.txtPrice_fD1)
    Me.GroupBox7.Controls.Add(Me.txtPrice_yD1)
    Me.GroupBox7.Controls.Add(Me.txtPrice_xD1)
    Me.GroupBox7.Controls.Add(Me.Label22)
    Me.GroupBox7.Controls.Add(Me.Label26)
    Me.GroupBox7.Controls.Add(Me.Label27)
    Me.GroupBox7.ForeColor = System.Drawing.Color.White
    Me.GroupBox7.Location = New System.Drawing.Point(12, 363)
    Me.GroupBox7.Name = "GroupBox7"
    Me.GroupBox7.Size = New System.Drawing.Size(317, 71)
    Me.GroupBox7.TabIndex = 18
    Me.GroupBox7.TabStop = False
    Me.GroupBox7.Text = "مقاسات السعر قبل الخصم"
    '
    'txtPrice_fD1
    '
    Me.txtPrice_fD1.Location = New System.Drawing.Point(190, 33)
    Me.txtPrice_fD1.Name = "txtPrice_fD1"
    Me.txtPrice_fD1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtPrice_fD1.Size = New System.Drawing.Size(68, 23)
    Me.txtPrice_fD1.TabIndex = 9
    Me.txtPrice_fD1.Text = "8"
    Me.txtPrice_fD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'txtPrice_yD1
    '
    Me.txtPrice_yD1.Location = New System.Drawing.Point(117, 33)
    Me.txtPrice_yD1.Name = "txtPrice_yD1"
    Me.txtPrice_yD1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtPrice_yD1.Size = New System.Drawing.Size(67, 23)
    Me.txtPrice_yD1.TabIndex = 8
    Me.txtPrice_yD1.Text = "12"
    Me.txtPrice_yD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'txtPrice_xD1
    '
    Me.txtPrice_xD1.Location = New System.Drawing.Point(29, 32)
    Me.txtPrice_xD1.Name = "txtPrice_xD1"
    Me.txtPrice_xD1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtPrice_xD1.Size = New System.Drawing.Size(59, 23)
    Me.txtPrice_xD1.TabIndex = 7
    Me.txtPrice_xD1.Text = "5"
    Me.txtPrice_xD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'Label22
    '
    Me.Label22.AutoSize = True
    Me.Label22.ForeColor = System.Drawing.Color.White
    Me.Label22.Location = New System.Drawing.Point(6, 35)
    Me.Label22.Name = "Label22"
    Me.Label22.Size = New System.Drawing.Size(17, 16)
    Me.Label22.TabIndex = 6
    Me.Label22.Text = "X"
    '
    'Label26
    '
    Me.Label26.AutoSize = True
    Me.Label26.ForeColor = System.Drawing.Color.White
    Me.Label26.Location = New System.Drawing.Point(264, 36)
    Me.Label26.Name = "Label26"
    Me.Label26.Size = New System.Drawing.Size(37, 16)
    Me.Label26.TabIndex = 5
    Me.Label26.Text = "الخط"
    '
    'Label27
    '
    Me.Label27.AutoSize = True
    Me.Label27.ForeColor = System.Drawing.Color.White
    Me.Label27.Location = New System.Drawing.Point(94, 36)
    Me.Label27.Name = "Label27"
    Me.Label27.Size = New System.Drawing.Size(17, 16)
    Me.Label27.TabIndex = 4
    Me.Label27.Text = "Y"
    '
    'frmPrintBarcode
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.ClientSize = New System.Drawing.Size(774, 475)
    Me.Controls.Add(Me.GroupBox7)
    Me.Controls.Add(Me.GroupBox6)
    Me.Controls.Add(Me.cmbPT)
    Me.Controls.Add(Me.txtInfo)
    Me.Controls.Add(Me.btnPrint)
    Me.Controls.Add(Me.txtLabelsCount)
    Me.Controls.Add(Me.Label21)
    Me.Controls.Add(Me.GroupBox5)
    Me.Controls.Add(Me.GroupBox4)
    Me.Controls.Add(Me.GroupBox3)
    Me.Controls.Add(Me.GroupBox2)
    Me.Controls.Add(Me.GroupBox1)
    Me.Controls.Add(Me.btnPrinter)
    Me.Controls.Add(Me.btnDel)
    Me.Controls.Add(Me.btnSave)
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.cmbLabel)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.cmbPrinter)
    Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Margin = New System.Windows.Forms.Padding(4)
    Me.MaximizeBox = False
    Me.Name = "frmPrintBarcode"
    Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "طباعة الباركود"
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox1.PerformLayout()
    Me.GroupBox2.ResumeLayout(False)
    Me.GroupBox2.PerformLayout()
    Me.GroupBox3.ResumeLayout(False)
    Me.GroupBox3.PerformLayout()
    Me.GroupBox4.ResumeLayout(False)
    Me.GroupBox4.PerformLayout()
    Me.GroupBox5.ResumeLayout(False)
    Me.GroupBox5.PerformLayout()
    Me.GroupBox6.ResumeLayout(False)
    Me.GroupBox6.PerformLayout()
    Me.GroupBox7.ResumeLayout(False)
    Me.GroupBox7.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents cmbPrinter As System.Windows.Forms.ComboBox
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents cmbLabel As System.Windows.Forms.ComboBox
  Friend WithEvents btnSave As System.Windows.Forms.Button
  Friend WithEvents btnDel As System.Windows.Forms.Button
  Friend WithEvents btnPrinter As System.Windows.Forms.Button
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents txtW As System.Windows.Forms.TextBox
  Friend WithEvents txtH As System.Windows.Forms.TextBox
  Friend WithEvents txtHn As System.Windows.Forms.TextBox
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
  Friend WithEvents cmbComp As System.Windows.Forms.ComboBox
  Friend WithEvents txtComp_f As System.Windows.Forms.TextBox
  Friend WithEvents txtComp_y As System.Windows.Forms.TextBox
  Friend WithEvents txtComp_x As System.Windows.Forms.TextBox
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents Label7 As System.Windows.Forms.Label
  Friend WithEvents Label8 As System.Windows.Forms.Label
  Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
  Friend WithEvents txtItem_f As System.Windows.Forms.TextBox
  Friend WithEvents txtItem_y As System.Windows.Forms.TextBox
  Friend WithEvents txtItem_x As System.Windows.Forms.TextBox
  Friend WithEvents Label9 As System.Windows.Forms.Label
  Friend WithEvents Label10 As System.Windows.Forms.Label
  Friend WithEvents Label11 As System.Windows.Forms.Label
  Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
  Friend WithEvents txtPrice_Curr As System.Windows.Forms.TextBox
  Friend WithEvents Label15 As System.Windows.Forms.Label
  Friend WithEvents txtPrice_f As System.Windows.Forms.TextBox
  Friend WithEvents txtPrice_y As System.Windows.Forms.TextBox
  Friend WithEvents txtPrice_x As System.Windows.Forms.TextBox
  Friend WithEvents Label12 As System.Windows.Forms.Label
  Friend WithEvents Label13 As System.Windows.Forms.Label
  Friend WithEvents Label14 As System.Windows.Forms.Label
  Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
  Friend WithEvents txtBar_tn As System.Windows.Forms.TextBox
  Friend WithEvents Label20 As System.Windows.Forms.Label
  Friend WithEvents txtBar_tk As System.Windows.Forms.TextBox
  Friend WithEvents Label19 As System.Windows.Forms.Label
  Friend WithEvents txtBar_H As System.Windows.Forms.TextBox
  Friend WithEvents txtBar_y As System.Windows.Forms.TextBox
  Friend WithEvents txtBar_x As System.Windows.Forms.TextBox
  Friend WithEvents Label16 As System.Windows.Forms.Label
  Friend WithEvents Label17 As System.Windows.Forms.Label
  Friend WithEvents Label18 As System.Windows.Forms.Label
  Friend WithEvents ckDiv As System.Windows.Forms.CheckBox
  Friend WithEvents txtLabelsCount As System.Windows.Forms.TextBox
  Friend WithEvents Label21 As System.Windows.Forms.Label
  Friend WithEvents btnPrint As System.Windows.Forms.Button
  Friend WithEvents txtInfo As System.Windows.Forms.TextBox
  Friend WithEvents cmbPT As System.Windows.Forms.ComboBox
  Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
  Friend WithEvents txtPrice_fD2 As System.Windows.Forms.TextBox
  Friend WithEvents txtPrice_yD2 As System.Windows.Forms.TextBox
  Friend WithEvents txtPrice_xD2 As System.Windows.Forms.TextBox
  Friend WithEvents Label23 As System.Windows.Forms.Label
  Friend WithEvents Label24 As System.Windows.Forms.Label
  Friend WithEvents Label25 As System.Windows.Forms.Label
  Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
  Friend WithEvents txtPrice_fD1 As System.Windows.Forms.TextBox
  Friend WithEvents txtPrice_yD1 As System.Windows.Forms.TextBox
  Friend WithEvents txtPrice_xD1 As System.Windows.Forms.TextBox
  Friend WithEvents Label22 As System.Windows.Forms.Label
  Friend WithEvents Label26 As System.Windows.Forms.Label
  Friend WithEvents Label27 As System.Windows.Forms.Label

End Class
