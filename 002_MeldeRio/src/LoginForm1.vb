Imports System
Imports System.Drawing.Text
Imports System.Media
Imports System.Security.Cryptography
Imports MySql.Data.MySqlClient
Public Class LoginForm1

    ''' <summary>
    ''' Reads the first ngmmain row for a fixed company code and stores its compdb column in compDB,
    ''' which OK_Click then passes to SetConnctiontomySql. It returns False with a status message
    ''' when no row matches, and through the Here handler when the query throws.
    ''' </summary>
    Private Function chkLogin() As Boolean

        On Error GoTo Here
        Dim da As New MySqlDataAdapter("select * from ngmmain where compcode = '2051977'", MysqlConnX)
        Dim dt As New DataTable
        da.Fill(dt)
        If dt.Rows.Count > 0 Then
            compDB = dt.Rows(0).Item("compdb")
            Application.DoEvents()
            Return True
        Else
            txtSSS.Text = "مشكلة فى الاتصال بالسرفر"
            Return False
        End If
' Reached only when an error is raised, because both branches above return before this label.
Here:
        txtSSS.Text = "فشل الاتصال"
        MsgBox("تاكد من اتصالك بالانترنت", MsgBoxStyle.Critical)
        Return False

    End Function
    ''' <summary>
    ''' Looks up a client row that matches the trimmed user name, password and company code, passed
    ''' as parameters. On a match it copies balance, nickname, name and code into shared fields.
    ''' currBalance is reset to 0 first so that a failed lookup leaves no earlier balance behind.
    ''' </summary>
    Private Function chkLoginUser() As Boolean
        On Error GoTo Here
        currBalance = 0
        Dim da As New MySqlDataAdapter("select * from clientstable where eusername = @euser and epass = @epass and ecode = @ecode", MysqlConnX)
        da.SelectCommand.Parameters.AddWithValue("@euser", txtEuser.Text.Trim)
        da.SelectCommand.Parameters.AddWithValue("@epass", txtEPass.Text.Trim)
        da.SelectCommand.Parameters.AddWithValue("@ecode", txtCompCode.Text.Trim)
        Dim dt As New DataTable
        da.Fill(dt)
        If dt.Rows.Count > 0 Then
            currBalance = dt.Rows(0).Item("currbal")
            ClientNike = dt.Rows(0).Item("nikeName")
            CompnameEXEn = dt.Rows(0).Item("ename")
            mainEcode = dt.Rows(0).Item("ecode")
            Return True
        Else
            txtSSS.Text = "دخول غير مسموح"
            Return False
        End If
Here:
        txtSSS.Text = "فشل الاتصال"
        MsgBox("تاكد من اتصالك بالانترنت", MsgBoxStyle.Critical)
        Return False

    End Function

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click

        On Error Resume Next
        ' Any blank field ends the attempt before any connection is opened.
        If txtCompCode.Text.Trim = "" Or txtEuser.Text.Trim = "" Or txtEPass.Text.Trim = "" Then
            MsgBox("توجد بيانات مطلوبة ", MsgBoxStyle.Critical)
            Exit Sub
        End If
        txtSSS.Text = "اتصال .."
        Application.DoEvents()
        ' The order matters: the system database must answer first, because chkLogin supplies
        ' compDB, the database that the user check later runs against.
        If Not SetConnctiontomySql("ngmsystemdb") Then
            txtSSS.Text = "Connection failed"
            Exit Sub
        End If

        txtSSS.Text = "مصادقة ..."
        If Not (chkLogin()) Then Exit Sub
        Application.DoEvents()
        If Not SetConnctiontomySql(compDB) Then
            txtSSS.Text = "فشلت المصادقة"
            Exit Sub
        End If
        Application.DoEvents()
        txtSSS.Text = "تصريح الدخول ...."
        Application.DoEvents()
        If chkLoginUser() Then
            Application.DoEvents()
            ' Only the company code and user name are saved, not the password; LoginForm1_Load
            ' reads them back on the next start.
            savedataToReg("COMPANYsms", txtCompCode.Text.Trim)
            savedataToReg("USERsms", txtEuser.Text.Trim)
            txtSSS.Text = "متصل"
            Application.DoEvents()
            frmMain.Show()
            Me.Hide()
        End If
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        On Error Resume Next
        Me.Close()
    End Sub

    Private Sub LoginForm1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        Dim datasavedCo As String = getdataFromReg("COMPANYsms")
        Dim datasavedus As String = getdataFromReg("USERsms")
        ' The saved user name is restored only when a saved company code is present.
        If datasavedCo.Trim <> "" Then
            txtCompCode.Text = datasavedCo
            txtEuser.Text = datasavedus
        End If
    End Sub

    Private Sub LoginForm1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        On Error Resume Next
        ' When the fields were prefilled from saved values, focus goes straight to the password
        ' box.
        If txtCompCode.Text.Trim <> "" Then
            txtEPass.Focus()
        End If
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        frmHelp.Show()
    End Sub
End Class
