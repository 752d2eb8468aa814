' Stand-in side of Office automation, compiled into the program (linked from ObreRo.vbproj, left out of
' Office.vbproj): the program releases its Excel objects through Marshal.ReleaseComObject and
' FinalReleaseComObject. The Excel stand-in's objects are plain .NET objects, not COM wrappers, and the
' framework's Marshal throws ArgumentException for those; this class, declared in the program itself,
' takes the program's calls: a stand-in object has nothing to release (no reference count is left), any
' other object goes on to the framework's Marshal.
Imports System.Reflection

Namespace Global.System.Runtime.InteropServices
    Friend NotInheritable Class Marshal

        Private Shared ReadOnly m_FrameworkMarshal As Type = GetType(Object).Assembly.GetType("System.Runtime.InteropServices.Marshal")

        Public Shared Function ReleaseComObject(ByVal o As Object) As Integer
            If IsStandIn(o) Then Return 0
            Return CallFramework("ReleaseComObject", o)
        End Function

        Public Shared Function FinalReleaseComObject(ByVal o As Object) As Integer
            If IsStandIn(o) Then Return 0
            Return CallFramework("FinalReleaseComObject", o)
        End Function

        Private Shared Function IsStandIn(ByVal o As Object) As Boolean
            Return o IsNot Nothing AndAlso o.GetType().Assembly Is GetType(Global.Microsoft.Office.Interop.Excel.Application).Assembly
        End Function

        Private Shared Function CallFramework(ByVal name As String, ByVal o As Object) As Integer
            Try
                Return CInt(m_FrameworkMarshal.GetMethod(name, New Type() {GetType(Object)}).Invoke(Nothing, New Object() {o}))
            Catch ex As TargetInvocationException
                Throw ex.InnerException
            End Try
        End Function
    End Class
End Namespace
