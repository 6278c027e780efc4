Imports MySql.Data.MySqlClient

''' <summary>
''' What the forms of both programs share: the window title, the logged-in company and client, the
''' connection to the SMS vendor's MySQL server, and the values kept from one run to the next.
''' </summary>
Public Module publicdic
    Public Maintitletxt As String = Application.ProductName

    Public MysqlConnX As MySqlConnection
    Public compDB As String
    Public currBalance As Double
    Public ClientNike As String
    Public CompnameEXEn As String
    Public mainEcode As String
    Public TornetraUser As String
    Public TornetraPass As String
    ''' <summary>
    ''' Set to True before a group of commands; CData sets it to False when one of them fails.
    ''' </summary>
    Public AllDoneOK As Boolean

    ''' <summary>
    ''' Opens MysqlConnX on the database db of the server that the MySqlConnectionString setting
    ''' names, closing the connection it held before. Returns False when it can't be opened.
    ''' </summary>
    Public Function SetConnctiontomySql(ByVal db As String) As Boolean
        Try
            If MysqlConnX IsNot Nothing Then MysqlConnX.Close()
            Dim builder As New MySqlConnectionStringBuilder(My.Settings.MySqlConnectionString)
            builder.Database = db
            MysqlConnX = New MySqlConnection(builder.ConnectionString)
            MysqlConnX.Open()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Sub savedataToReg(ByVal name As String, ByVal value As String)
        SaveSetting("MeldeRio", "Login", name, value)
    End Sub

    Public Function getdataFromReg(ByVal name As String) As String
        Return GetSetting("MeldeRio", "Login", name, "")
    End Function
End Module
