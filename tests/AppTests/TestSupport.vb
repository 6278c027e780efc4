Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Reaches the forms' private handlers and fields and their controls, and copies of the data files.
''' </summary>
Module TestSupport
    Private Const Members As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    Function CallPrivate(ByVal target As Object, ByVal name As String, ByVal ParamArray args As Object()) As Object
        Return target.GetType().GetMethod(name, Members).Invoke(target, args)
    End Function

    Sub Click(ByVal target As Object, ByVal handler As String)
        CallPrivate(target, handler, Nothing, EventArgs.Empty)
    End Sub

    Sub SetPrivate(ByVal target As Object, ByVal name As String, ByVal value As Object)
        target.GetType().GetField(name, Members).SetValue(target, value)
    End Sub

    Function Ctl(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return DirectCast(form.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' Opens a fresh copy of a shipped data file, its path written with "\" as the forms write theirs.
    ''' The forms look for their files beside the test host, so a test hands its copy to the form
    ''' before the form's Reset, which then keeps it.
    ''' </summary>
    Function FreshCopy(ByVal name As String) As CData
        Dim copy As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & "-" & name)
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", name), copy)
        Return New CData(copy.Replace(IO.Path.DirectorySeparatorChar, "\"c))
    End Function

    Function Scalar(ByVal data As CData, ByVal sql As String) As Object
        Return data.QueryDatabase(sql).Rows(0).Item(0)
    End Function
End Module
