' Stand-in for the fault detail of the RS_RadarLoan service reference.
Imports System.Runtime.Serialization

Namespace RS_RadarLoan

    <DataContract()>
    Public Class ServiceFault

        <DataMember()>
        Public Property MessageText As String

    End Class

End Namespace
