' Stand-in for the fault detail of the RS_RadarCash service reference.
Imports System.Runtime.Serialization

Namespace RS_RadarCash

    <DataContract()>
    Public Class ServiceFault

        <DataMember()>
        Public Property MessageText As String

    End Class

End Namespace
