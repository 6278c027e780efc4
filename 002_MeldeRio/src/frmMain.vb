Imports System.Threading
Imports System.IO.Ports

Public Class frmMain

  Dim objDataTable As DataTable
  Dim objData As CData

  Dim SmsCounts As Integer
  Dim objDataAcc As CData
  Dim objDataTabletemp As DataTable
  '''''''''''''
  Dim CancelFlag As Boolean
  Dim EndTheRun As Integer = 0

  Dim begainTime As Long
  Dim ElapsTimec As Long
  '''''''''''''''''''''''''''


#Region "Subs"

  ''' <summary>
  ''' Takes the gateway user and password from the first row of maingen only, and opens the separate
  ''' outbox/sentbox store under the data folder. Errors are skipped, so an empty maingen leaves the
  ''' credentials unchanged.
  ''' </summary>
  Private Sub Reset()
    On Error Resume Next
    objData = New CData
    objDataTable = objData.QueryDatabase("SELECT * FROM maingen")

    TornetraUser = objDataTable.Rows(0).Item("mainusername")
    TornetraPass = objDataTable.Rows(0).Item("mainpass")

    objDataAcc = New CData(Application.StartupPath & "\data\smsbox.tornetra")
  End Sub


  ''' <summary>
  ''' Counts outbox rows by incrementing lblCount once per row. btnRun_Click refuses to start when
  ''' this count is 0, and lblC02 derives the remaining messages from it.
  ''' </summary>
  Private Sub GetTotalOFsms()
    On Error Resume Next
    lblCount.Text = "0"
    objDataTabletemp = objDataAcc.QueryDatabase("SELECT * FROM outbox ")
    If (objDataTabletemp.Rows.Count > 0) Then
      Dim i As Integer
      For i = 0 To objDataTabletemp.Rows.Count - 1
        lblCount.Text = Val(lblCount.Text) + 1
      Next
    End If
  End Sub

  ''' <summary>
  ''' Doubles single quotes so text can sit inside a quoted SQL literal; MySqlText below also
  ''' doubles backslashes first.
  ''' </summary>
  Private Function SqlText(ByVal s As String) As String
    Return Replace(s, "'", "''")
  End Function

  Private Function MySqlText(ByVal s As String) As String
    Return Replace(Replace(s, "\", "\\"), "'", "''")
  End Function

  ''' <summary>
  ''' Copies the current row from the labels into sentbox, then removes it from outbox by eid.
  ''' </summary>
  Private Sub AddThisSmsinSent()
    On Error Resume Next
    Dim msgx As String
    AllDoneOK = True
    msgx = "Insert Into sentbox "
    msgx = msgx & "(smstxt,edate,etime,snumber,ecode,ename)"
    msgx = msgx & "Values ("
    msgx = msgx & "'" & SqlText(lblSms.Text.Trim()) & "' , "
    ' The invariant "d" format gives MM/dd/yyyy, so the #...# date literal does not depend on the
    ' machine's culture.
    msgx = msgx & "#" & Date.Today.ToString("d", Globalization.CultureInfo.InvariantCulture) & "#, "
    msgx = msgx & "'" & Date.Now().ToString() & "' , "
    msgx = msgx & "'" & SqlText(lblNum.Text.Trim()) & "' , "
    msgx = msgx & "'" & SqlText(lblEcode.Text) & "' , "
    msgx = msgx & "'" & SqlText(lblClient.Text.Trim()) & "') "
    objDataAcc.DatabaseCommand(msgx)

    msgx = "delete from outbox where eid = " & Val(lblEid.Text)
    ' The delete is gated on AllDoneOK, which is set to True just before the insert.
    If AllDoneOK Then objDataAcc.DatabaseCommand(msgx)
  End Sub

  ''' <summary>
  ''' Builds a 12-hour clock string: 15:07:09 gives "03:07:09 PM".
  ''' </summary>
  Private Function GettimefromNow() As String
    On Error Resume Next
    Dim MDY As String, currHour As Integer
    currHour = Hour(Now)
    If currHour > 12 Then currHour = currHour - 12
    MDY = currHour.ToString("00") & ":" & Minute(Now).ToString("00") & ":" & Second(Now).ToString("00")
    If Hour(Now) < 12 Then
      MDY = MDY & " AM"
    Else
      MDY = MDY & " PM"
    End If
    GettimefromNow = MDY
  End Function

  ''' <summary>
  ''' Turns ticks into hh:mm:ss; for 3725 seconds, h1=1 leaves 125, m1=2 leaves 5, giving
  ''' "01:02:05". Hours are not wrapped at 24.
  ''' </summary>
  Private Function GetTimeElpsFromNum(ByVal ETicks As Long) As String
    On Error Resume Next
    Dim tmpS As Long, h1 As Integer, m1 As Integer, s1 As Integer

    tmpS = ETicks / TimeSpan.TicksPerSecond
    h1 = Int(tmpS / 3600)
    tmpS = tmpS - (h1 * 3600)
    m1 = Int(tmpS / 60)
    tmpS = tmpS - (m1 * 60)
    s1 = tmpS

    GetTimeElpsFromNum = h1.ToString("00") & ":" & m1.ToString("00") & ":" & s1.ToString("00")
  End Function


  Private Sub TestNumbers()
    On Error Resume Next
    Dim RetCode As String
    Dim SecPerSms As Long
    Dim SmsPerHour As Long
    Dim i As Integer

    lblTestSpeed.Text = ""
    lblRemTime.Text = ""
    lblFinTime.Text = ""

    ' The start ticks feed the elapsed time and the speed estimates computed after each message.
    begainTime = Now.Ticks()

    objDataTabletemp = objDataAcc.QueryDatabase("SELECT * FROM outbox ")
    If (objDataTabletemp.Rows.Count > 0) Then
      For i = 0 To objDataTabletemp.Rows.Count - 1
        lblProgress.Text = "جارى الارسال الى  " & objDataTabletemp.Rows(i).Item("snumber").ToString
        lblNum.Text = objDataTabletemp.Rows(i).Item("snumber").ToString
        lblClient.Text = objDataTabletemp.Rows(i).Item("ename").ToString
        lblDate.Text = objDataTabletemp.Rows(i).Item("edate").ToString & " - " & objDataTabletemp.Rows(i).Item("etime").ToString
        lblSms.Text = objDataTabletemp.Rows(i).Item("smstxt").ToString
        lblEcode.Text = objDataTabletemp.Rows(i).Item("ecode").ToString
        lblEid.Text = objDataTabletemp.Rows(i).Item("eid").ToString

        ' Pauses for the number of milliseconds typed in TXTp1 before each send.
        System.Threading.Thread.Sleep(Val(TXTp1.Text))
        RetCode = SendSMS(objDataTabletemp.Rows(i).Item("smstxt").ToString, objDataTabletemp.Rows(i).Item("snumber").ToString)

        ' Gateway codes 0 and -10 both count as success; lblC02 becomes the rows still pending.
        If RetCode = 0 Or RetCode = -10 Then lblC01.Text = Val(lblC01.Text) + 1
        lblC02.Text = Val(lblCount.Text) - Val(lblC01.Text)

        Application.DoEvents()
        ' SendSMS returns 100 for bad input, too little balance or a failed log, and the whole run
        ' stops there.
        If RetCode = 100 Then
          updateBalance()
          Exit Sub
        End If

        If RetCode = 0 Or RetCode = -10 Then AddThisSmsinSent()
        If EndTheRun = 1 Then
          Exit Sub
        End If
        ElapsTimec = Now.Ticks - begainTime
        lblElapsTime.Text = GetTimeElpsFromNum(ElapsTimec)
        If Val(lblC01.Text) >= 1 Then
          ' Whole seconds per successful message. With 6, SmsPerHour = Int(600 * 1.4) = 840. When
          ' SecPerSms is 0, SmsPerHour keeps its earlier value.
          SecPerSms = Int(ElapsTimec / TimeSpan.TicksPerSecond / Val(lblC01.Text))
          If SecPerSms >= 1 Then SmsPerHour = Int(3600 / SecPerSms * 1.4)

          lblTestSpeed.Text = SmsPerHour & " /Hr"
          ' Remaining time is pending count times seconds per message: 10 pending at 6 s gives 60
          ' s, so the finish time is 60 s from now.
          Dim RemainSecs As Long = Val(lblC02.Text) * SecPerSms
          lblRemTime.Text = GetTimeElpsFromNum(RemainSecs * TimeSpan.TicksPerSecond)
          lblFinTime.Text = DateAdd(DateInterval.Second, RemainSecs, Now()).ToString()
        End If

        ' The check runs on both sides of DoEvents, because a Cancel click is only processed while
        ' DoEvents runs.
        If CancelFlag = True Then
          Exit Sub
        End If
        Application.DoEvents()
        If CancelFlag = True Then
          Exit Sub
        End If
      Next
    End If

  End Sub

  ''' <summary>
  ''' Returns 100 for local refusals, or else the gateway's code. The number must be exactly 11
  ''' characters after trimming.
  ''' </summary>
  Private Function SendSMS(ByVal SMStxt As String, ByVal numb As String) As Integer
    Ts.Text = "......."
    If (numb.Trim.Length = 11) = False Or (SMStxt.Trim.Length = 0) Then
      Ts.Text = "اكمل البيانات"
      Return 100
    End If
    ' Each part holds 70 characters: 69 characters give 1 part, 70 give 2 and 140 give 3. lblSms
    ' holds the same text as SMStxt, because TestNumbers sets it first.
    SmsCounts = Int(lblSms.Text.Length / 70) + 1
    If Val(lblCurrBal.Text) - SmsCounts < 0 Then
      Ts.Text = "الرصيد غير كافى"
      Return 100
    End If
    ' The balance is deducted and saved before the gateway call. On failure, retbal is raised by
    ' the same part count instead of restoring currbal.
    lblCurrBal.Text = Val(lblCurrBal.Text) - SmsCounts
    AllDoneOK = True
    updateBalance()
    AddNewSms() ' add New sms in file
    If AllDoneOK = False Then
      Ts.Text = "Error "
      Return 100
    End If

    Dim RetCode As Integer
    RetCode = SendThisSms(SMStxt, numb)
    If RetCode = 0 Or RetCode = -10 Then
      Ts.Text = "تم الارسال بنجاح"
      Return RetCode
    Else
      updateBalanceFault(SmsCounts)
      AddNewSmsFault(RetCode)
      Ts.Text = "Error no " & RetCode
      Return RetCode
    End If
  End Function

  Private Sub updateBalance()
    'update portfolio in clients table
    On Error Resume Next
    ' Writes the on-screen balance back for the client identified by mainEcode.
    objData.DatabaseCommandBal("Update clientstable Set currbal = " & Val(lblCurrBal.Text) & " where ecode = " & Val(mainEcode))
  End Sub

  Private Sub updateBalanceFault(ByVal ECount As Integer)
    On Error Resume Next
    'update portfolio in clients table
    objData.DatabaseCommand("Update clientstable Set retbal =  retbal+" & ECount.ToString() & " where ecode = " & Val(mainEcode))
  End Sub


  ''' <summary>
  ''' Any exception from creating or calling the gateway jumps to NoAnswer.
  ''' </summary>
  Private Function SendThisSms(ByVal SMStxt As String, ByVal numb As String) As Integer
    On Error GoTo NoAnswer
    Dim Gateway As New MeldeRio.VLsms.Service
    Return Gateway.SendSMS(TornetraUser, TornetraPass, SMStxt, "A", lblNike.Text, numb)
NoAnswer:
    'no answer from the gateway: the fault is recorded under the error's number
    Return Err.Number
  End Function

  ''' <summary>
  ''' Records a failed send with the gateway's return code, reusing SmsCounts from the preceding
  ''' SendSMS call.
  ''' </summary>
  Private Sub AddNewSmsFault(ByVal ERetErr As Integer)
    'Add New sms in file
    On Error Resume Next
    ' Hour and minute are joined without padding, so 9:05 is stored as "9:5".
    objData.DatabaseCommand("Insert Into faultsms (ecode,ename,smstxt,smscount,tonum,edate,retErr,etime)" & _
                        " Values ( " & _
                        mainEcode & " , '" & _
                        MySqlText(ClientNike) & "', '" & _
                        MySqlText(lblSms.Text.Trim()) & "', " & _
                        " " & SmsCounts & " , '" & _
                        MySqlText(lblNum.Text.Trim()) & "', '" & _
                        Date.Today().Date.ToString() & "', " & _
                        " " & ERetErr & " , '" & _
                        Now.Hour.ToString() & ":" & _
                        Now.Minute.ToString() & "')")
  End Sub

  Private Sub AddNewSms()
    'Add New sms in file
    On Error Resume Next
    objData.DatabaseCommand("Insert Into sentsms (ecode,ename,smstxt,smscount,tonum,edate,etime)" & _
                        " Values ( " & _
                        mainEcode & " , '" & _
                        MySqlText(ClientNike) & "', '" & _
                        MySqlText(lblSms.Text.Trim()) & "', " & _
                        " " & SmsCounts & " , '" & _
                        MySqlText(lblNum.Text.Trim()) & "', '" & _
                        Date.Today().Date.ToString() & "', '" & _
                        Now.Hour.ToString() & ":" & _
                        Now.Minute.ToString() & "')")
  End Sub
#End Region

  ''' <summary>
  ''' End stops the whole process, not only this form.
  ''' </summary>
  Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    End
  End Sub

  Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Me.Text = Me.Text & " - شركة: " & CompnameEXEn
    Reset()
    lblNike.Text = ClientNike
    lblCurrBal.Text = currBalance
    GetTotalOFsms()
  End Sub

  Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click
    End
  End Sub

  Private Sub btnRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRun.Click
    On Error Resume Next
    ' Nothing is sent when the outbox count shown is zero.
    If Val(lblCount.Text) <= 0 Then
      txtInfo.Text = "لا يوجد رسائل محددة"
      Exit Sub
    End If
    btnRun.Enabled = False
    Application.DoEvents()
    CancelFlag = False
    If CancelFlag = True Then GoTo lab0
    Dim response As Integer
    ' The run goes ahead only when OK is chosen; Cancel re-enables Run and leaves.
    response = MsgBox("هل تريد ارسال جميع الرسائل الى العملاء", MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton1, "CYVELIA")
    If response = vbCancel Then
      btnRun.Enabled = True
      Exit Sub
    End If
    btnCancel.Enabled = True
    txtInfo.Text = "بدا التنفيذ"
    Application.DoEvents()

    txtInfo.Text = "جارى الارسال" & vbCrLf & txtInfo.Text
    If CancelFlag = True Then GoTo lab0

    ' Counters are cleared before each run so that the totals and estimates describe this run
    ' only.
    EndTheRun = 0
    lblC01.Text = "0"
    Application.DoEvents()
    TestNumbers()

' Every path that ends a run comes here to report the count, refresh the outbox total and reset
' the buttons.
lab0:
    txtInfo.Text = "تم ارسال عدد " & lblC01.Text & vbCrLf & txtInfo.Text
    GetTotalOFsms()
    txtInfo.Text = "تم الانتهاء من التنفيذ" & vbCrLf & txtInfo.Text

    lblProgress.Text = "OK Done"
    Application.DoEvents()
    btnRun.Enabled = True
    btnCancel.Enabled = False
    CancelFlag = False


  End Sub

  ''' <summary>
  ''' Sets both stop signals: TestNumbers checks EndTheRun after each send and CancelFlag around its
  ''' DoEvents calls.
  ''' </summary>
  Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
    CancelFlag = True
    EndTheRun = 1
    btnRun.Enabled = True
    btnCancel.Enabled = False
  End Sub
End Class
