' Stand-in for the fault detail of the RS_AssetClassPricingService service reference.
Imports System.Runtime.Serialization

Namespace RS_AssetClassPricingService

    <DataContract()>
    Public Class ServiceFault

        <DataMember()>
        Public Property StackTraceText As String

    End Class

End Namespace
