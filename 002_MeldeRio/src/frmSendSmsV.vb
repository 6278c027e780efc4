''' <summary>
''' Sends every queued outbox row as an SMS through a serial-attached modem and moves each sent row
''' to the sent box, while showing per-prefix counts, speed and time estimates. On load, Reset opens
''' the database, TryToConnect finds a modem port through WMI and picks the message centre from the
''' AT+CIMI reply, and GetTotalOFsms counts the queue. btnRun_Click then calls TestNumbers, which
''' fills the detail labels for each row and calls chargeThisNumber, SendSMS, SendSMSPDU, GetPDU and
''' SendPDU in turn. AddThisSmsinSent reads those same labels back, so the labels hold the state of
''' the current message. Cancelling works only through the flags that btnCancel_Click sets, which
''' the loop sees when Application.DoEvents runs the click.
''' </summary>
Public Class frmSendSmsV

    ''' <summary>
    ''' Database wrapper that Reset creates, used for every query and command in the form.
    ''' </summary>
    Private objData As CData
    ''' <summary>
    ''' Shared result table that GetTotalOFsms and TestNumbers each overwrite with a fresh outbox
    ''' query.
    ''' </summary>
    Private objDataTabletemp As DataTable
    ''' <summary>
    ''' Set by btnCancel_Click and checked by TestNumbers after each row; btnRun_Click clears it
    ''' before and after a run.
    ''' </summary>
    Dim CancelFlag As Boolean
    ''' <summary>
    ''' Set to 1 by btnCancel_Click and checked right after a row is sent and moved, so a run
    ''' can stop between rows.
    ''' </summary>
    Private EndTheRun As Integer = 0
    Private Sub Reset()
        On Error Resume Next

        'Create new database instance and connect to existing database in application path
        objData = New CData(Application.StartupPath & "\data\smsbox.tornetra")

    End Sub
    ''' <summary>
    ''' Recounts the outbox from scratch and groups rows by the first three digits of the number.
    ''' For example, numbers starting 0121, 0105 and 0155 give M=1, V=1, E=0, and the total is 3,
    ''' because lblCount counts every row whatever its prefix.
    ''' </summary>
    Private Sub GetTotalOFsms()
        On Error Resume Next
        lblCountM.Text = "0"
        lblCountV.Text = "0"
        lblCountE.Text = "0"
        lblCount.Text = "0"

        objDataTabletemp = objData.QueryDatabase("SELECT * FROM outbox ")

        If objDataTabletemp.Rows.Count > 0 Then
            For i As Integer = 0 To objDataTabletemp.Rows.Count - 1

                ' Each count lives only in its label text, so every step parses it with Val, adds
                ' one and writes it back.
                If objDataTabletemp.Rows(i).Item("snumber").ToString.Substring(0, 3) = "012" Then
                    lblCountM.Text = Val(lblCountM.Text) + 1
                ElseIf objDataTabletemp.Rows(i).Item("snumber").ToString.Substring(0, 3) = "010" Then
                    lblCountV.Text = Val(lblCountV.Text) + 1
                ElseIf objDataTabletemp.Rows(i).Item("snumber").ToString.Substring(0, 3) = "011" Then
                    lblCountE.Text = Val(lblCountE.Text) + 1
                End If
                lblCount.Text = Val(lblCount.Text) + 1
            Next
        End If


    End Sub
    ''' <summary>
    ''' Copies the message now shown in the labels into sentbox and then, when that insert worked,
    ''' deletes its outbox row by eid, so it must run after TestNumbers has filled those labels for
    ''' the same row.
    ''' </summary>
    Private Sub AddThisSmsinSent()
        On Error Resume Next
        AllDoneOK = True
        Dim SQL As String = "Insert Into sentbox "
        SQL &= "(smstxt,edate,etime,snumber,ecode,ename)"
        SQL &= "Values ("

        ' Single quotes are doubled so that text containing an apostrophe still gives a valid SQL
        ' string literal.
        SQL &= "'" & lblSms.Text.Trim.Replace("'", "''") & "' , " ' smstxt
        SQL &= "#" & Date.Today.ToString("d", Globalization.CultureInfo.InvariantCulture) & "#, " ' edate
        SQL &= "'" & Date.Now.ToString & "' , " ' etime
        SQL &= "'" & lblNum.Text.Trim.Replace("'", "''") & "' , " ' snumber
        SQL &= "'" & lblEcode.Text.Replace("'", "''") & "' , " ' ecode
        SQL &= "'" & lblClient.Text.Trim.Replace("'", "''") & "') " ' ename

        objData.DatabaseCommand(SQL)
        SQL = "delete from outbox where eid = " & Val(lblEid.Text)
        If AllDoneOK Then objData.DatabaseCommand(SQL)
    End Sub
    ''' <summary>
    ''' Builds a 12-hour clock string from the current time. Hour 13 becomes "01 PM", hour 12 stays
    ''' "12 PM", and hour 0 stays "00 AM" because only hours above 12 are reduced.
    ''' </summary>
    Private Function GettimefromNow() As String
        On Error Resume Next
        Dim timenow As String
        Dim hournow As Integer
        ''Convert MilliTime Format 24H to 12H

        hournow = Now.Hour
        If hournow > 12 Then
            hournow = hournow - 12
        End If
        timenow = hournow.ToString("00") & ":" & Now.Minute.ToString("00") & ":" & Now.Second.ToString("00")

        If Now.Hour < 12 Then
            timenow = timenow & " AM"
        Else
            timenow = timenow & " PM"
        End If
        Return timenow
    End Function
#Region "Start AllWork"
    Dim begainTime As Long
    Dim ElapsTimec As Long
    ''' <summary>
    ''' Puts the modem in text mode, sets new-message indication, selects SIM storage and then
    ''' deletes message indices 0 to 30 one at a time. The modem's replies are never read, so the
    ''' fixed sleeps are what pace the commands.
    ''' </summary>
    Private Sub ClearAllSMS()
        SP1.WriteLine("AT+CMGF=1" & vbCr)
        Threading.Thread.Sleep(150)
        txtInfo.Text = "جارى مسح الرسائل" & vbCrLf & txtInfo.Text
        Application.DoEvents()
        SP1.WriteLine("AT+CNMI=1,1,0,0,0" & vbCr)
        Threading.Thread.Sleep(150)
        Application.DoEvents()


        SP1.WriteLine("AT+CPMS=" & ControlChars.Quote & "SM" & ControlChars.Quote & vbCr)
        Threading.Thread.Sleep(200)
        For msgIndex As Integer = 0 To 30
            SP1.WriteLine("AT+CMGD=" & msgIndex.ToString() + vbCr)
            Threading.Thread.Sleep(200)
            Application.DoEvents()
        Next

    End Sub
    ''' <summary>
    ''' State for PDU building: SMSObject is late bound, so its members are resolved at run time,
    ''' and SmsComCount holds messages sent per prefix at indices 0, 1 and 2.
    ''' </summary>
    Private SmsMaxLength As Integer
    Private msgIndex As Integer
    Private SMSObject As Object
    Private DataCodingScheme As MeldeRio.SMS.Encoder.SMS.ENUM_TP_DCS
    Private ValidPeriod As MeldeRio.SMS.Encoder.SMS.ENUM_TP_VPF
    Private PDUCodes() As String
    Private SmsComCount(3) As Integer

    ''' <summary>
    ''' The main send loop. It switches the modem to PDU mode, then walks the outbox once in row
    ''' order, sends only rows whose prefix checkbox is ticked, moves each sent row to the sent box
    ''' and updates the timing labels.
    ''' </summary>
    Private Sub TestNumbers()
        On Error Resume Next
        lblTestSpeed.Text = ""
        lblRemTime.Text = ""
        lblFinTime.Text = ""

        If Not SP1.IsOpen Then SP1.Open()
        ' Reads and discards anything already waiting on the port.
        SP1.ReadExisting()

        ' Pdu Mode 
        ' AT+CMGF=0 selects PDU mode, which SendPDU relies on when it sends AT+CMGS with an octet
        ' count instead of a number.
        SP1.WriteLine("AT+CMGF=0" & vbCr)
        Threading.Thread.Sleep(500)

        ' Start time in ticks; every elapsed and speed figure below is measured from here.
        begainTime = Now.Ticks
        Dim SecPerSms As Long
        Dim SmsPerHour As Long
        Dim RemainSecs As Long

        objDataTabletemp = objData.QueryDatabase("SELECT * FROM outbox ")
        If objDataTabletemp.Rows.Count > 0 Then
            For i As Integer = 0 To objDataTabletemp.Rows.Count - 1

                lblProgress.Text = "جارى الارسال الى  " & objDataTabletemp.Rows(i).Item("snumber").ToString
                lblNum.Text = objDataTabletemp.Rows(i).Item("snumber").ToString
                lblClient.Text = objDataTabletemp.Rows(i).Item("ename").ToString
                lblDate.Text = objDataTabletemp.Rows(i).Item("edate").ToString & " - " & objDataTabletemp.Rows(i).Item("etime").ToString
                lblSms.Text = objDataTabletemp.Rows(i).Item("smstxt").ToString
                lblEcode.Text = objDataTabletemp.Rows(i).Item("ecode").ToString
                lblEid.Text = objDataTabletemp.Rows(i).Item("eid").ToString

                ' The prefix decides which counter goes down and which SmsComCount slot goes up. A
                ' ticked checkbox is needed for the row to be sent, and only a sent row is moved.
                AllDoneOK = False
                If objDataTabletemp.Rows(i).Item("snumber").ToString.Substring(0, 3) = "012" And ckBM.Checked Then
                    chargeThisNumber(objDataTabletemp.Rows(i).Item("snumber").ToString, objDataTabletemp.Rows(i).Item("smstxt").ToString)
                    lblCountM.Text = Val(lblCountM.Text) - 1
                    If AllDoneOK Then SmsComCount(0) += 1
                ElseIf objDataTabletemp.Rows(i).Item("snumber").ToString.Substring(0, 3) = "010" And ckBV.Checked Then
                    chargeThisNumber(objDataTabletemp.Rows(i).Item("snumber").ToString, objDataTabletemp.Rows(i).Item("smstxt").ToString)
                    lblCountV.Text = Val(lblCountV.Text) - 1
                    If AllDoneOK Then SmsComCount(1) += 1
                ElseIf objDataTabletemp.Rows(i).Item("snumber").ToString.Substring(0, 3) = "011" And ckBE.Checked Then
                    chargeThisNumber(objDataTabletemp.Rows(i).Item("snumber").ToString, objDataTabletemp.Rows(i).Item("smstxt").ToString)
                    lblCountE.Text = Val(lblCountE.Text) - 1
                    If AllDoneOK Then SmsComCount(2) += 1
                End If

                If AllDoneOK Then AddThisSmsinSent()

                ' Checked only after the row has been handled, so a cancel never leaves the shown
                ' message half-processed.
                If EndTheRun = 1 Then
                    Exit Sub
                End If

                ElapsTimec = Now.Ticks - begainTime
                lblElapsTime.Text = GetTimeElpsFromNum(ElapsTimec)

                If Val(lblC01.Text) >= 1 Then

                    ' Average seconds per sent message. Example: 300 seconds after 60 sent gives
                    ' SecPerSms 5, so SmsPerHour = Int(3600 / 5 * 1.4) = 1008. If the average is
                    ' below one second, SecPerSms is 0 and SmsPerHour keeps its previous value.
                    SecPerSms = Int(ElapsTimec / TimeSpan.TicksPerSecond / Val(lblC01.Text))
                    If SecPerSms >= 1 Then
                        SmsPerHour = Int(3600 / SecPerSms * 1.4)
                    End If

                    lblTestSpeed.Text = SmsPerHour & " /Hr"
                    ''Show remain time
                    RemainSecs = (Val(lblC02.Text) * SecPerSms)
                    lblRemTime.Text = GetTimeElpsFromNum((RemainSecs * TimeSpan.TicksPerSecond))

                    lblFinTime.Text = DateAdd(DateInterval.Second, RemainSecs, Now).ToString


                End If
                ' Checked on both sides of DoEvents, because the cancel click is processed only
                ' inside DoEvents.
                If CancelFlag Then
                    Exit Sub
                End If
                Application.DoEvents()
                If CancelFlag Then
                    Exit Sub
                End If

            Next
        End If

    End Sub
    ''' <summary>
    ''' Turns a tick difference into seconds and then "hh:mm:ss". Example: 3725 seconds give
    ''' Int(3725 / 3600) = 1 hour, leaving 125, then 2 minutes, leaving 5 seconds, so the result is
    ''' "01:02:05".
    ''' </summary>
    Private Function GetTimeElpsFromNum(ByVal ETicks As Long) As String
        On Error Resume Next

        Dim tmpS As Long

        Dim sSec, sMinn, sHours As Integer
        tmpS = ETicks / TimeSpan.TicksPerSecond
        sHours = Int(tmpS / 3600)
        tmpS = tmpS - (sHours * 3600)
        sMinn = Int(tmpS / 60)
        tmpS = tmpS - (sMinn * 60)
        sSec = CInt(tmpS)
        Return sHours.ToString("00") & ":" & sMinn.ToString("00") & ":" & sSec.ToString("00")
    End Function
    ''' <summary>
    ''' Waits TXTp1 milliseconds (1000 by default), sends the message, then updates the done count
    ''' and sets remaining = lblCount - lblC01. For example, 100 queued and 1 done leaves 99. When
    ''' the send fails, AllDoneOK stays False and nothing is counted.
    ''' </summary>
    Private Sub chargeThisNumber(ByVal ENumber As String, ByVal Esmstxt As String)
        On Error Resume Next

        Threading.Thread.Sleep(Val(TXTp1.Text))
        SendSMS(Esmstxt.Trim, ENumber)
        If Err.Number <> 0 Then Exit Sub
        AllDoneOK = True
        lblC01.Text = Val(lblC01.Text) + 1
        lblC02.Text = Val(lblCount.Text) - Val(lblC01.Text)
        Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Fixes the data coding scheme value used by every message, then passes the number and text on
    ''' for PDU encoding.
    ''' </summary>
    Private Sub SendSMS(ByVal SMStxt As String, ByVal numb As String)
        DataCodingScheme = MeldeRio.SMS.Encoder.SMS.ENUM_TP_DCS.UCS2
        SendSMSPDU(numb, SMStxt)
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Encodes the message into one or more PDU strings and sends each one in order.
    ''' </summary>
    Private Sub SendSMSPDU(ByVal numb As String, ByVal SMStxt As String)
        PDUCodes = GetPDU(lblSmsCenter.Text, numb, DataCodingScheme, MeldeRio.SMS.Encoder.SMS.ENUM_TP_VALID_PERIOD.Maximum, 0, False, SMStxt)
        Application.DoEvents()

        For i As Integer = 0 To PDUCodes.Length - 1

            ' AT+CMGS in PDU mode needs the octet count without the service-centre field. The
            ' first two hex digits give that field's length in octets. Example: a 60-character PDU
            ' starting "07" gives (60 - 14 - 2) / 2 = 22.
            SendPDU(PDUCodes(i), (PDUCodes(i).Length - (Val("&H" & Mid(PDUCodes(i), 1, 2)) * 2) - 2) / 2)
            Application.DoEvents()

        Next

    End Sub
    ''' <summary>
    ''' Chooses a single or concatenated encoder, sets the address, coding, validity and text on it,
    ''' and returns the PDU strings.
    ''' </summary>
    Private Function GetPDU(ByVal ServiceCenterNumber As String, ByVal DestNumber As String, _
      ByVal DataCodingScheme As MeldeRio.SMS.Encoder.SMS.ENUM_TP_DCS, ByVal ValidPeriod As MeldeRio.SMS.Encoder.SMS.ENUM_TP_VALID_PERIOD, _
      ByVal MsgReference As Integer, ByVal StatusReport As Boolean, ByVal UserData As String) As String()
        SMSObject = New MeldeRio.SMS.Encoder.SMS
        Dim Parts As Integer
        ' Text longer than 160 characters in the default alphabet, or longer than 70 in UCS2,
        ' switches to the concatenated encoder. Parts = 1 then marks that several PDUs are
        ' returned.
        Select Case DataCodingScheme
            Case MeldeRio.SMS.Encoder.SMS.ENUM_TP_DCS.DefaultAlphabet
                If UserData.Length > 160 Then
                    SMSObject = New MeldeRio.SMS.Encoder.ConcatenatedShortMessage
                    Parts = 1
                End If
            Case MeldeRio.SMS.Encoder.SMS.ENUM_TP_DCS.UCS2
                If UserData.Length > 70 Then
                    SMSObject = New MeldeRio.SMS.Encoder.ConcatenatedShortMessage
                    Parts = 1
                End If
        End Select
        With SMSObject
            .ServiceCenterNumber = ServiceCenterNumber
            If StatusReport = True Then
                .TP_Status_Report_Request = MeldeRio.SMS.Encoder.SMS.ENUM_TP_SRI.Request_SMS_Report
            Else
                .TP_Status_Report_Request = MeldeRio.SMS.Encoder.SMS.ENUM_TP_SRI.No_SMS_Report
            End If
            .TP_Destination_Address = DestNumber
            .TP_Data_Coding_Scheme = DataCodingScheme
            .TP_Message_Reference = 0
            .TP_Validity_Period = ValidPeriod
            .TP_User_Data = UserData
        End With
        If Parts = 0 Then
            Return New String() {SMSObject.GetSMSPDUCode}
        Else
            Return SMSObject.GetEMSPDUCode
        End If
    End Function
    ''' <summary>
    ''' Writes the AT+CMGS header and waits TXTp2 milliseconds (500 by default) for the modem's
    ''' prompt. It then writes the PDU ended by Ctrl-Z (0x1A) and waits lblAvgWait milliseconds
    ''' (3000 by default). No reply is read, so these waits alone keep the messages apart.
    ''' </summary>
    Private Sub SendPDU(ByVal SMSPDu As String, ByVal ELength As Integer)

        SP1.WriteLine("AT+CMGS=" & ELength & vbCr)
        Threading.Thread.Sleep(Val(TXTp2.Text))
        Application.DoEvents()
        SP1.WriteLine(SMSPDu & Chr(&H1A))
        Threading.Thread.Sleep(Val(lblAvgWait.Text))
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Looks through Plug and Play devices for three known modem name strings and tries each match
    ''' as a serial port. The first port whose AT+CIMI reply is recognised ends the search. If none
    ''' is recognised, it shows an error and ends the whole application.
    ''' </summary>
    Private Sub TryToConnect()
        Dim Resultreturn As String = ""


        Dim searcherm As New System.Management.ManagementObjectSearcher( _
       "root\CIMV2", "SELECT * FROM Win32_PnPEntity")

        Dim collectionm As System.Management.ManagementObjectCollection = searcherm.Get()

        For Each objm As System.Management.ManagementObject In collectionm

            ' The device name ends with its port in parentheses, so removing the name text, the
            ' parentheses and spaces leaves only the port name, for example "COM5".
            If CStr(objm.Properties("name").Value).Contains("Vodafone Mobile Broadband Secondary Port Modem (Huawei)") Then
                Resultreturn = CStr(objm.Properties("name").Value)
                Resultreturn = Resultreturn.Replace("Vodafone Mobile Broadband Secondary Port Modem (Huawei)", "")
                Resultreturn = Resultreturn.Replace("(", "")
                Resultreturn = Resultreturn.Replace(")", "")
                Resultreturn = Resultreturn.Replace(" ", "")
                If TryToConnectThisModem(Resultreturn) Then
                    Exit Sub
                End If
            End If
            If CStr(objm.Properties("name").Value).Contains("HUAWEI Mobile Connect - 3G PC UI Interface") Then
                Resultreturn = CStr(objm.Properties("name").Value)
                Resultreturn = Resultreturn.Replace("HUAWEI Mobile Connect - 3G PC UI Interface", "")
                Resultreturn = Resultreturn.Replace("(", "")
                Resultreturn = Resultreturn.Replace(")", "")
                Resultreturn = Resultreturn.Replace(" ", "")
                If TryToConnectThisModem(Resultreturn) Then
                    Exit Sub
                End If
            End If
            If CStr(objm.Properties("name").Value).Contains("ZTE NMEA Device") Then
                Resultreturn = CStr(objm.Properties("name").Value)
                Resultreturn = Resultreturn.Replace("ZTE NMEA Device", "")
                Resultreturn = Resultreturn.Replace("(", "")
                Resultreturn = Resultreturn.Replace(")", "")
                Resultreturn = Resultreturn.Replace(" ", "")
                If TryToConnectThisModem(Resultreturn) Then
                    Exit Sub
                End If

            End If

        Next

        lblConnect.Text = "Faild"
        MsgBox("قم بتركيب المودم", MsgBoxStyle.Critical, "نجم المبيعات")
        End


    End Sub
    ''' <summary>
    ''' Opens the given port, asks for the SIM identity with AT+CIMI and looks for one of three
    ''' five-digit codes in the reply. Each code sets its own message centre number and copies the
    ''' colour of the matching prefix checkbox onto lblSmsCenter.
    ''' </summary>
    Private Function TryToConnectThisModem(ByVal Eport As String) As Boolean
        ' Any error, such as a port that cannot be opened, jumps to BYPASS and returns False, so
        ' TryToConnect moves on to the next device.
        On Error GoTo BYPASS
        Dim lastSignal As String

        If SP1.IsOpen Then SP1.Close()
        SP1.PortName = Eport
        lblPort.Text = Eport

        If Not SP1.IsOpen Then SP1.Open()
        SP1.WriteLine("AT+CIMI" & vbCr)
        lblConnect.Text = "Connecting ...."
        Application.DoEvents()
        Threading.Thread.Sleep(300)
        ' Only what has arrived within 300 ms is read, so a slower modem reply is treated as
        ' unrecognised.
        lastSignal = SP1.ReadExisting()


        'huawei  vodafon
        If lastSignal.Contains("60202") Then
            btnReConnect.Text = "متصل"
            lblConnect.Text = "Connected"
            lblSmsCenter.Text = "+20105996500"
            lblSmsCenter.BackColor = ckBV.BackColor

            btnReConnect.Enabled = False
            lblProgress.Text = "OK Listen"
            btnRun.Enabled = True
            ' Sent after a match to set the network mode; the comments below list the mode values
            ' for other network types.
            SP1.WriteLine("AT^SYSCFG=2,2,3FFFFFFF,2,4" & vbCr)
            Application.DoEvents()
            Threading.Thread.Sleep(150)
            Return True

        ElseIf lastSignal.Contains("60201") Then
            btnReConnect.Text = "متصل"
            lblConnect.Text = "Connected"
            btnReConnect.Enabled = False
            lblSmsCenter.Text = "+20122000020"
            lblSmsCenter.BackColor = ckBM.BackColor
            lblProgress.Text = "OK Listen"
            btnRun.Enabled = True
            SP1.WriteLine("AT^SYSCFG=2,2,3FFFFFFF,2,4" & vbCr)
            Application.DoEvents()
            Threading.Thread.Sleep(150)
            Return True
        ElseIf lastSignal.Contains("60203") Then
            btnReConnect.Text = "متصل"
            lblConnect.Text = "Connected"
            btnReConnect.Enabled = False
            lblSmsCenter.Text = "+20112008000"
            lblSmsCenter.BackColor = ckBE.BackColor
            lblProgress.Text = "OK Listen"
            btnRun.Enabled = True
            SP1.WriteLine("AT^SYSCFG=2,2,3FFFFFFF,2,4" & vbCr)
            Application.DoEvents()
            Threading.Thread.Sleep(150)
            Return True
        End If
BYPASS:

        Return False

        'AT^SYSCFG = 2, 2, 3FFFFFFF, 2, 4  For 3G     

        'AT^SYSCFG = 13, 2, 3FFFFFFF, 2, 4 For GPRS 

        'For search about all Network 
        ' available For Vodafon
        ' AT^SYSCFG = 2,1,3FFFFFFF,2,4 For 2G 
    End Function
    ''' <summary>
    ''' Fallback for the reconnect button. It probes every serial port from last to first with
    ''' AT+CLIP=1, ATE1 and AT+CIMI. It accepts only a reply holding "60202" and leaves lblSmsCenter
    ''' as it was.
    ''' </summary>
    Private Sub TryToConnectManual()
        On Error Resume Next

        Dim ports(100) As String
        Dim LengOfPort As Integer
        Dim ss As Integer
        Dim lastSignal As String
        lblConnect.Text = "Identifing ...."
        Application.DoEvents()

        If My.Computer.Ports.SerialPortNames.Count > 0 Then
            LengOfPort = My.Computer.Ports.SerialPortNames.Count - 1
            For iP As Integer = 0 To LengOfPort
                ports(iP) = My.Computer.Ports.SerialPortNames(iP)
            Next
        End If

        If SP1.IsOpen Then SP1.Close()

        lblPort.Text = ""

        For ss = LengOfPort To 0 Step -1
            If SP1.IsOpen Then SP1.Close()

            SP1.PortName = ports(ss)

            If Not SP1.IsOpen Then SP1.Open()
            SP1.WriteLine("AT+CLIP=1" & vbCr)
            Threading.Thread.Sleep(300)
            SP1.WriteLine("ATE1" & vbCr)
            Threading.Thread.Sleep(300)

            SP1.WriteLine("AT+CIMI" & vbCr)
            lblConnect.Text = "Connecting ...."
            Application.DoEvents()
            Threading.Thread.Sleep(300)
            lastSignal = SP1.ReadExisting()


            Dim Srt As String
            Dim Place As Integer
            If Len(lastSignal) > 0 Then
                ' Finds the first "6020" in the reply and takes five characters from there, so a
                ' reply with no such text skips straight to the next port.
                Place = InStr(lastSignal, "6020", vbBinaryCompare)
                If Place = 0 Then Continue For
                Srt = Mid(lastSignal, Place, 5)

                If Srt = "60202" Then
                    lblConnect.Text = "Connected"
                    Application.DoEvents()
                    lblPort.Text = ports(ss)
                    GoTo ValidPort
                End If
            End If
        Next

        ' Reached only when no port matched. The End statement ends the application right after
        ' the message box.
        lblConnect.Text = "Faild"
        MsgBox("قم بتركيب المودم ", MsgBoxStyle.Critical, "نجم المبيعات")
        End


ValidPort:

        btnReConnect.Text = "متصل"
        btnReConnect.Enabled = False
        lblProgress.Text = "OK Listen"
        btnRun.Enabled = True

        Timer1.Enabled = True
        Exit Sub
    End Sub
#End Region
    ''' <summary>
    ''' Checks that there are messages and a connection, asks for confirmation, runs TestNumbers,
    ''' then writes a summary. The summary is reached both after a normal finish and through the
    ''' ENDErr jumps.
    ''' </summary>
    Private Sub btnRun_Click(ByVal sender As System.Object, _
ByVal e As System.EventArgs) Handles btnRun.Click

        On Error Resume Next

        If Val(lblCount.Text) <= 0 Then
            txtInfo.Text = "لا يوجد رسائل محددة"
            Exit Sub
        ElseIf Not lblConnect.Text = "Connected" And lblPort.Text.Length = 0 Then
            Call TryToConnect()
        End If
        If btnReConnect.Enabled = True Then
            Exit Sub
        End If

        btnRun.Enabled = False
        Application.DoEvents()
        CancelFlag = False
        If CancelFlag = True Then
            GoTo ENDErr
        End If


        Dim nResponse As Integer
        nResponse = MsgBox("هل تريد ارسال جميع الرسائل الى العملاء", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "نجم المبيعات")
        If nResponse = MsgBoxResult.Cancel Then
            btnRun.Enabled = True
            Exit Sub
        End If

        btnCancel.Enabled = True
        txtInfo.Text = "بدا التنفيذ"
        Application.DoEvents()

        ' The done and per-prefix counters are reset for each run, so the summary shows only this
        ' run's sends.
        lblC01.Text = "0"
        SmsComCount(0) = 0
        SmsComCount(1) = 0
        SmsComCount(2) = 0
        txtInfo.Text = "جارى الارسال" & vbCrLf & txtInfo.Text

        If lblConnect.Text = "ERROR" Then
            GoTo ENDErr
        ElseIf CancelFlag = True Then
            GoTo ENDErr
        End If

        EndTheRun = 0
        Application.DoEvents()
        Call TestNumbers()

' Each summary line is put before the existing text, so the newest line appears at the top of
' txtInfo.
ENDErr:

        txtInfo.Text = "تم ارسال عدد " & lblC01.Text & vbCrLf & txtInfo.Text
        If SmsComCount(0) > 0 Then
            txtInfo.Text = " موبينيل " & SmsComCount(0) & vbCrLf & txtInfo.Text
        End If
        If SmsComCount(1) > 0 Then
            txtInfo.Text = " فودافون " & SmsComCount(1) & vbCrLf & txtInfo.Text
        End If
        If SmsComCount(2) > 0 Then
            txtInfo.Text = " اتصالات " & SmsComCount(2) & vbCrLf & txtInfo.Text
        End If

        ' Recounts the outbox after rows have been moved so the counters match what is left.
        Call GetTotalOFsms()
        txtInfo.Text = "تم الانتهاء من التنفيذ" & vbCrLf & txtInfo.Text
        lblProgress.Text = "OK Done"
        Application.DoEvents()
        btnRun.Enabled = True
        btnCancel.Enabled = False
        CancelFlag = False
    End Sub

    Private Sub btnReConnect_Click(ByVal sender As System.Object, _
ByVal e As System.EventArgs) Handles btnReConnect.Click

        On Error Resume Next
        Call TryToConnectManual()

    End Sub

    ''' <summary>
    ''' Order matters: Reset must create objData before GetTotalOFsms queries it. TryToConnect may
    ''' end the application before the count runs.
    ''' </summary>
    Private Sub frmSendSmsV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        On Error Resume Next
        Me.Text = publicdic.Maintitletxt
        Call Reset()
        Call TryToConnect()
        Call GetTotalOFsms()

    End Sub

    ''' <summary>
    ''' Only sets the flags; the send loop stops at its next check once DoEvents has processed this
    ''' click.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles btnCancel.Click

        On Error Resume Next
        CancelFlag = True
        EndTheRun = 1
        btnRun.Enabled = True
        btnCancel.Enabled = False

    End Sub

    Private Sub btnEnd_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles btnEnd.Click
        End
    End Sub


End Class
