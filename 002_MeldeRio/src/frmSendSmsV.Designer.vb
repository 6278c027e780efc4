<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSendSmsV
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
        Me.components = New System.ComponentModel.Container()
        Me.btnEnd = New System.Windows.Forms.Button()
        Me.txtInfo = New System.Windows.Forms.TextBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblFinTime = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.lblTestSpeed = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.lblRemTime = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.lblElapsTime = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.btnReConnect = New System.Windows.Forms.Button()
        Me.lblProgress = New System.Windows.Forms.Label()
        Me.btnRun = New System.Windows.Forms.Button()
        Me.lblPort = New System.Windows.Forms.Label()
        Me.lblConnect = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblCountE = New System.Windows.Forms.Label()
        Me.lblCountV = New System.Windows.Forms.Label()
        Me.lblCountM = New System.Windows.Forms.Label()
        Me.lblC02 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblC01 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblCount = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ckBM = New System.Windows.Forms.CheckBox()
        Me.ckBV = New System.Windows.Forms.CheckBox()
        Me.ckBE = New System.Windows.Forms.CheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SP1 = New System.IO.Ports.SerialPort(Me.components)
        Me.lblAvgWait = New System.Windows.Forms.TextBox()
        Me.TXTp1 = New System.Windows.Forms.TextBox()
        Me.TXTp2 = New System.Windows.Forms.TextBox()
        Me.lblNum = New System.Windows.Forms.Label()
        Me.lblClient = New System.Windows.Forms.Label()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.lblSms = New System.Windows.Forms.Label()
        Me.lblEcode = New System.Windows.Forms.Label()
        Me.lblEid = New System.Windows.Forms.Label()
        Me.lblSmsCenter = New System.Windows.Forms.Label()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnEnd
        '
        Me.btnEnd.Location = New System.Drawing.Point(586, 8)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(54, 44)
        Me.btnEnd.TabIndex = 328
        Me.btnEnd.Text = "خروج"
        Me.btnEnd.UseVisualStyleBackColor = True
        '
        'txtInfo
        '
        Me.txtInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtInfo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfo.Location = New System.Drawing.Point(10, 208)
        Me.txtInfo.Multiline = True
        Me.txtInfo.Name = "txtInfo"
        Me.txtInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtInfo.Size = New System.Drawing.Size(274, 151)
        Me.txtInfo.TabIndex = 344
        '
        'btnCancel
        '
        Me.btnCancel.Enabled = False
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.btnCancel.Location = New System.Drawing.Point(297, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(73, 44)
        Me.btnCancel.TabIndex = 343
        Me.btnCancel.Text = "ايقاف"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.lblFinTime)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.lblTestSpeed)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.lblRemTime)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.lblElapsTime)
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox2.Location = New System.Drawing.Point(10, 52)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(272, 150)
        Me.GroupBox2.TabIndex = 342
        Me.GroupBox2.TabStop = False
        '
        'lblFinTime
        '
        Me.lblFinTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblFinTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFinTime.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFinTime.ForeColor = System.Drawing.Color.Black
        Me.lblFinTime.Location = New System.Drawing.Point(15, 114)
        Me.lblFinTime.Name = "lblFinTime"
        Me.lblFinTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFinTime.Size = New System.Drawing.Size(185, 27)
        Me.lblFinTime.TabIndex = 270
        Me.lblFinTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(198, 117)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(68, 14)
        Me.Label27.TabIndex = 269
        Me.Label27.Text = "الانتهاء فى"
        '
        'lblTestSpeed
        '
        Me.lblTestSpeed.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTestSpeed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTestSpeed.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblTestSpeed.ForeColor = System.Drawing.Color.Black
        Me.lblTestSpeed.Location = New System.Drawing.Point(15, 12)
        Me.lblTestSpeed.Name = "lblTestSpeed"
        Me.lblTestSpeed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTestSpeed.Size = New System.Drawing.Size(134, 27)
        Me.lblTestSpeed.TabIndex = 268
        Me.lblTestSpeed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(167, 15)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(90, 14)
        Me.Label30.TabIndex = 267
        Me.Label30.Text = "سرعة الارسال"
        '
        'lblRemTime
        '
        Me.lblRemTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblRemTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRemTime.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemTime.ForeColor = System.Drawing.Color.Black
        Me.lblRemTime.Location = New System.Drawing.Point(15, 78)
        Me.lblRemTime.Name = "lblRemTime"
        Me.lblRemTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRemTime.Size = New System.Drawing.Size(135, 27)
        Me.lblRemTime.TabIndex = 266
        Me.lblRemTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(162, 82)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(91, 14)
        Me.Label32.TabIndex = 265
        Me.Label32.Text = "الوقت المتبقى"
        '
        'lblElapsTime
        '
        Me.lblElapsTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblElapsTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblElapsTime.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElapsTime.ForeColor = System.Drawing.Color.Black
        Me.lblElapsTime.Location = New System.Drawing.Point(14, 45)
        Me.lblElapsTime.Name = "lblElapsTime"
        Me.lblElapsTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblElapsTime.Size = New System.Drawing.Size(135, 27)
        Me.lblElapsTime.TabIndex = 264
        Me.lblElapsTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Location = New System.Drawing.Point(156, 49)
        Me.Label34.Name = "Label34"
        Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label34.Size = New System.Drawing.Size(98, 14)
        Me.Label34.TabIndex = 263
        Me.Label34.Text = "الوقت المنقضى"
        '
        'btnReConnect
        '
        Me.btnReConnect.Location = New System.Drawing.Point(434, 333)
        Me.btnReConnect.Name = "btnReConnect"
        Me.btnReConnect.Size = New System.Drawing.Size(59, 29)
        Me.btnReConnect.TabIndex = 340
        Me.btnReConnect.Text = "اتصال"
        Me.btnReConnect.UseVisualStyleBackColor = True
        '
        'lblProgress
        '
        Me.lblProgress.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblProgress.ForeColor = System.Drawing.Color.White
        Me.lblProgress.Location = New System.Drawing.Point(7, 9)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblProgress.Size = New System.Drawing.Size(277, 31)
        Me.lblProgress.TabIndex = 339
        Me.lblProgress.Text = "#"
        Me.lblProgress.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnRun
        '
        Me.btnRun.Enabled = False
        Me.btnRun.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRun.Location = New System.Drawing.Point(376, 8)
        Me.btnRun.Name = "btnRun"
        Me.btnRun.Size = New System.Drawing.Size(204, 44)
        Me.btnRun.TabIndex = 336
        Me.btnRun.Text = "بدا الارسال"
        Me.btnRun.UseVisualStyleBackColor = True
        '
        'lblPort
        '
        Me.lblPort.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblPort.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPort.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPort.ForeColor = System.Drawing.Color.Black
        Me.lblPort.Location = New System.Drawing.Point(573, 303)
        Me.lblPort.Name = "lblPort"
        Me.lblPort.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPort.Size = New System.Drawing.Size(69, 27)
        Me.lblPort.TabIndex = 333
        Me.lblPort.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblConnect
        '
        Me.lblConnect.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblConnect.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblConnect.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConnect.ForeColor = System.Drawing.Color.Black
        Me.lblConnect.Location = New System.Drawing.Point(434, 303)
        Me.lblConnect.Name = "lblConnect"
        Me.lblConnect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblConnect.Size = New System.Drawing.Size(133, 27)
        Me.lblConnect.TabIndex = 331
        Me.lblConnect.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Teal
        Me.GroupBox1.Controls.Add(Me.lblCountE)
        Me.GroupBox1.Controls.Add(Me.lblCountV)
        Me.GroupBox1.Controls.Add(Me.lblCountM)
        Me.GroupBox1.Controls.Add(Me.lblC02)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.lblC01)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.lblCount)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.ckBM)
        Me.GroupBox1.Controls.Add(Me.ckBV)
        Me.GroupBox1.Controls.Add(Me.ckBE)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Location = New System.Drawing.Point(297, 58)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(343, 79)
        Me.GroupBox1.TabIndex = 329
        Me.GroupBox1.TabStop = False
        '
        'lblCountE
        '
        Me.lblCountE.BackColor = System.Drawing.Color.Lime
        Me.lblCountE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCountE.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCountE.ForeColor = System.Drawing.Color.Black
        Me.lblCountE.Location = New System.Drawing.Point(13, 43)
        Me.lblCountE.Name = "lblCountE"
        Me.lblCountE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCountE.Size = New System.Drawing.Size(60, 27)
        Me.lblCountE.TabIndex = 274
        Me.lblCountE.Text = "0"
        Me.lblCountE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCountV
        '
        Me.lblCountV.BackColor = System.Drawing.Color.Red
        Me.lblCountV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCountV.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCountV.ForeColor = System.Drawing.Color.Black
        Me.lblCountV.Location = New System.Drawing.Point(137, 43)
        Me.lblCountV.Name = "lblCountV"
        Me.lblCountV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCountV.Size = New System.Drawing.Size(60, 27)
        Me.lblCountV.TabIndex = 273
        Me.lblCountV.Text = "0"
        Me.lblCountV.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCountM
        '
        Me.lblCountM.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCountM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCountM.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCountM.ForeColor = System.Drawing.Color.Black
        Me.lblCountM.Location = New System.Drawing.Point(249, 43)
        Me.lblCountM.Name = "lblCountM"
        Me.lblCountM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCountM.Size = New System.Drawing.Size(60, 27)
        Me.lblCountM.TabIndex = 272
        Me.lblCountM.Text = "0"
        Me.lblCountM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblC02
        '
        Me.lblC02.BackColor = System.Drawing.Color.MediumTurquoise
        Me.lblC02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblC02.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblC02.ForeColor = System.Drawing.Color.Black
        Me.lblC02.Location = New System.Drawing.Point(6, 10)
        Me.lblC02.Name = "lblC02"
        Me.lblC02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblC02.Size = New System.Drawing.Size(50, 27)
        Me.lblC02.TabIndex = 270
        Me.lblC02.Text = "0"
        Me.lblC02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(62, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(50, 17)
        Me.Label7.TabIndex = 269
        Me.Label7.Text = "الباقى"
        '
        'lblC01
        '
        Me.lblC01.BackColor = System.Drawing.Color.MediumTurquoise
        Me.lblC01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblC01.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblC01.ForeColor = System.Drawing.Color.Black
        Me.lblC01.Location = New System.Drawing.Point(118, 9)
        Me.lblC01.Name = "lblC01"
        Me.lblC01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblC01.Size = New System.Drawing.Size(62, 27)
        Me.lblC01.TabIndex = 266
        Me.lblC01.Text = "0"
        Me.lblC01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(186, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(23, 17)
        Me.Label2.TabIndex = 265
        Me.Label2.Text = "تم"
        '
        'lblCount
        '
        Me.lblCount.BackColor = System.Drawing.Color.MediumTurquoise
        Me.lblCount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCount.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCount.ForeColor = System.Drawing.Color.Black
        Me.lblCount.Location = New System.Drawing.Point(215, 10)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCount.Size = New System.Drawing.Size(68, 27)
        Me.lblCount.TabIndex = 264
        Me.lblCount.Text = "0"
        Me.lblCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(283, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(54, 17)
        Me.Label13.TabIndex = 263
        Me.Label13.Text = "مطلوب"
        '
        'ckBM
        '
        Me.ckBM.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ckBM.Checked = True
        Me.ckBM.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckBM.Location = New System.Drawing.Point(269, 43)
        Me.ckBM.Name = "ckBM"
        Me.ckBM.Size = New System.Drawing.Size(60, 27)
        Me.ckBM.TabIndex = 275
        Me.ckBM.Text = "    "
        Me.ckBM.UseVisualStyleBackColor = False
        '
        'ckBV
        '
        Me.ckBV.BackColor = System.Drawing.Color.Red
        Me.ckBV.Checked = True
        Me.ckBV.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckBV.Location = New System.Drawing.Point(161, 43)
        Me.ckBV.Name = "ckBV"
        Me.ckBV.Size = New System.Drawing.Size(60, 27)
        Me.ckBV.TabIndex = 276
        Me.ckBV.Text = "    "
        Me.ckBV.UseVisualStyleBackColor = False
        '
        'ckBE
        '
        Me.ckBE.BackColor = System.Drawing.Color.Lime
        Me.ckBE.Checked = True
        Me.ckBE.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckBE.Location = New System.Drawing.Point(34, 43)
        Me.ckBE.Name = "ckBE"
        Me.ckBE.Size = New System.Drawing.Size(60, 27)
        Me.ckBE.TabIndex = 277
        Me.ckBE.Text = "    "
        Me.ckBE.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1500
        '
        'SP1
        '
        '
        'lblAvgWait
        '
        Me.lblAvgWait.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblAvgWait.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvgWait.Location = New System.Drawing.Point(596, 336)
        Me.lblAvgWait.Name = "lblAvgWait"
        Me.lblAvgWait.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAvgWait.Size = New System.Drawing.Size(44, 23)
        Me.lblAvgWait.TabIndex = 362
        Me.lblAvgWait.Text = "3000"
        Me.lblAvgWait.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXTp1
        '
        Me.TXTp1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TXTp1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTp1.Location = New System.Drawing.Point(546, 336)
        Me.TXTp1.Name = "TXTp1"
        Me.TXTp1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TXTp1.Size = New System.Drawing.Size(44, 23)
        Me.TXTp1.TabIndex = 363
        Me.TXTp1.Text = "1000"
        Me.TXTp1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXTp2
        '
        Me.TXTp2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TXTp2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTp2.Location = New System.Drawing.Point(496, 336)
        Me.TXTp2.Name = "TXTp2"
        Me.TXTp2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TXTp2.Size = New System.Drawing.Size(44, 23)
        Me.TXTp2.TabIndex = 364
        Me.TXTp2.Text = "500"
        Me.TXTp2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblNum
        '
        Me.lblNum.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lblNum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNum.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNum.ForeColor = System.Drawing.Color.Black
        Me.lblNum.Location = New System.Drawing.Point(486, 146)
        Me.lblNum.Name = "lblNum"
        Me.lblNum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNum.Size = New System.Drawing.Size(154, 27)
        Me.lblNum.TabIndex = 365
        Me.lblNum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblClient
        '
        Me.lblClient.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lblClient.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblClient.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClient.ForeColor = System.Drawing.Color.Black
        Me.lblClient.Location = New System.Drawing.Point(297, 146)
        Me.lblClient.Name = "lblClient"
        Me.lblClient.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblClient.Size = New System.Drawing.Size(183, 27)
        Me.lblClient.TabIndex = 366
        Me.lblClient.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDate
        '
        Me.lblDate.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lblDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDate.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.ForeColor = System.Drawing.Color.Black
        Me.lblDate.Location = New System.Drawing.Point(297, 179)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDate.Size = New System.Drawing.Size(183, 27)
        Me.lblDate.TabIndex = 367
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSms
        '
        Me.lblSms.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lblSms.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSms.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblSms.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSms.ForeColor = System.Drawing.Color.Black
        Me.lblSms.Location = New System.Drawing.Point(297, 212)
        Me.lblSms.Name = "lblSms"
        Me.lblSms.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblSms.Size = New System.Drawing.Size(343, 85)
        Me.lblSms.TabIndex = 368
        Me.lblSms.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEcode
        '
        Me.lblEcode.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lblEcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEcode.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEcode.ForeColor = System.Drawing.Color.Black
        Me.lblEcode.Location = New System.Drawing.Point(566, 179)
        Me.lblEcode.Name = "lblEcode"
        Me.lblEcode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEcode.Size = New System.Drawing.Size(74, 27)
        Me.lblEcode.TabIndex = 369
        Me.lblEcode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEid
        '
        Me.lblEid.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lblEid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEid.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEid.ForeColor = System.Drawing.Color.Black
        Me.lblEid.Location = New System.Drawing.Point(486, 179)
        Me.lblEid.Name = "lblEid"
        Me.lblEid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEid.Size = New System.Drawing.Size(74, 27)
        Me.lblEid.TabIndex = 370
        Me.lblEid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSmsCenter
        '
        Me.lblSmsCenter.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSmsCenter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSmsCenter.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSmsCenter.ForeColor = System.Drawing.Color.Black
        Me.lblSmsCenter.Location = New System.Drawing.Point(295, 303)
        Me.lblSmsCenter.Name = "lblSmsCenter"
        Me.lblSmsCenter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSmsCenter.Size = New System.Drawing.Size(133, 27)
        Me.lblSmsCenter.TabIndex = 371
        Me.lblSmsCenter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmSendSmsV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(652, 366)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblSmsCenter)
        Me.Controls.Add(Me.lblEid)
        Me.Controls.Add(Me.lblEcode)
        Me.Controls.Add(Me.lblSms)
        Me.Controls.Add(Me.lblDate)
        Me.Controls.Add(Me.lblClient)
        Me.Controls.Add(Me.lblNum)
        Me.Controls.Add(Me.TXTp2)
        Me.Controls.Add(Me.TXTp1)
        Me.Controls.Add(Me.lblAvgWait)
        Me.Controls.Add(Me.txtInfo)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnReConnect)
        Me.Controls.Add(Me.lblProgress)
        Me.Controls.Add(Me.btnRun)
        Me.Controls.Add(Me.lblPort)
        Me.Controls.Add(Me.lblConnect)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnEnd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmSendSmsV"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ارسال رسائل"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnEnd As System.Windows.Forms.Button
    Friend WithEvents txtInfo As System.Windows.Forms.TextBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblFinTime As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents lblTestSpeed As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents lblRemTime As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents lblElapsTime As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents btnReConnect As System.Windows.Forms.Button
    Friend WithEvents lblProgress As System.Windows.Forms.Label
    Friend WithEvents btnRun As System.Windows.Forms.Button
    Friend WithEvents lblPort As System.Windows.Forms.Label
    Friend WithEvents lblConnect As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblC02 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblC01 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents SP1 As System.IO.Ports.SerialPort
    Friend WithEvents lblAvgWait As System.Windows.Forms.TextBox
    Friend WithEvents TXTp1 As System.Windows.Forms.TextBox
    Friend WithEvents TXTp2 As System.Windows.Forms.TextBox
    Friend WithEvents lblCountE As System.Windows.Forms.Label
    Friend WithEvents lblCountV As System.Windows.Forms.Label
    Friend WithEvents lblCountM As System.Windows.Forms.Label
    Friend WithEvents ckBM As System.Windows.Forms.CheckBox
    Friend WithEvents ckBV As System.Windows.Forms.CheckBox
    Friend WithEvents ckBE As System.Windows.Forms.CheckBox
    Friend WithEvents lblNum As System.Windows.Forms.Label
    Friend WithEvents lblClient As System.Windows.Forms.Label
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents lblSms As System.Windows.Forms.Label
    Friend WithEvents lblEcode As System.Windows.Forms.Label
    Friend WithEvents lblEid As System.Windows.Forms.Label
    Friend WithEvents lblSmsCenter As System.Windows.Forms.Label
End Class
