Imports System.Reflection

Public Class StartTests
    <Theory>
    <InlineData(GetType(barprint.frmPrintBarcode))>
    <InlineData(GetType(LoginForm1))>
    Sub EachProgramStartsOnItsFirstWindow(ByVal first As Type)
        ' Each form's assembly has its own My.MyApplication, built through its non-public
        ' constructor.
        Dim app As Object = Activator.CreateInstance(first.Assembly.GetType(first.Namespace & ".My.MyApplication"), nonPublic:=True)
        CallPrivate(app, "OnCreateMainForm")
        ' OnCreateMainForm must leave MainForm holding an instance of exactly that form type.
        Assert.IsType(first, app.GetType().GetProperty("MainForm", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(app))
    End Sub
End Class
