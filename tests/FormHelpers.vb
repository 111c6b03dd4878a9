Imports System.Reflection

''' <summary>What the tests that drive the program's forms share.</summary>
Public Module FormHelpers
    ''' <summary>Calls a method of the form (or one of its base classes) that the tests can't reach otherwise.</summary>
    Public Function CallPrivate(ByVal target As Object, ByVal name As String, ParamArray args() As Object) As Object
        Dim t As Type = target.GetType()
        Dim m As MethodInfo = Nothing
        While m Is Nothing
            m = t.GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.DeclaredOnly)
            t = t.BaseType
        End While
        Return m.Invoke(target, args)
    End Function

    Public Function Find(ByVal frm As Control, ByVal name As String) As Object
        Return frm.Controls.Find(name, True)(0)
    End Function

    ''' <summary>Shows the form and lets its Load and Shown handlers run.</summary>
    Public Sub ShowAndSettle(ByVal frm As Form)
        frm.Show()
        For i = 1 To 20
            Application.DoEvents()
        Next
    End Sub
End Module
