' Stand-in for the fault detail of the CTM_WCFImportTran service reference.
Imports System.Runtime.Serialization

Namespace CTM_WCFImportTran

    <DataContract()>
    Public Class ServiceFault

        <DataMember()>
        Public Property StackTraceText As String

    End Class

End Namespace
