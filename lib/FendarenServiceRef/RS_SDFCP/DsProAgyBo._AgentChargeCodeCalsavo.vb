' Stand-in for the _AgentChargeCodeCalsavo table of the typed dataset DsProAgyBo (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class DsProAgyBo

        Public Class _AgentChargeCodeCalsavoDataTable
            Inherits FendarenDataTable(Of _AgentChargeCodeCalsavoRow)

            Public Sub New()
                MyBase.New("_AgentChargeCodeCalsavo", "ChargeRate1", GetType(String), "ChargeRate2", GetType(String), "ChargeRate3", GetType(String), "ChargeRate4", GetType(String), "Description", GetType(String), "FixAmt1", GetType(String), "FixAmt2", GetType(String), "FixAmt3", GetType(String), "FixAmt4", GetType(String), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "Maximum", GetType(String), "Minimum", GetType(String), "qChargeCode", GetType(String), "ThresholdAmt1", GetType(String), "ThresholdAmt2", GetType(String), "ThresholdAmt3", GetType(String), "ThresholdAmt4", GetType(String))
            End Sub

            Public Function New_AgentChargeCodeCalsavoRow() As _AgentChargeCodeCalsavoRow
                Return CType(NewRow(), _AgentChargeCodeCalsavoRow)
            End Function
        End Class

        Public Class _AgentChargeCodeCalsavoRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property ChargeRate1 As String
                Get
                    Return GetValue(Of String)("ChargeRate1")
                End Get
                Set(ByVal value As String)
                    Me("ChargeRate1") = value
                End Set
            End Property

            Public Property ChargeRate2 As String
                Get
                    Return GetValue(Of String)("ChargeRate2")
                End Get
                Set(ByVal value As String)
                    Me("ChargeRate2") = value
                End Set
            End Property

            Public Property ChargeRate3 As String
                Get
                    Return GetValue(Of String)("ChargeRate3")
                End Get
                Set(ByVal value As String)
                    Me("ChargeRate3") = value
                End Set
            End Property

            Public Property ChargeRate4 As String
                Get
                    Return GetValue(Of String)("ChargeRate4")
                End Get
                Set(ByVal value As String)
                    Me("ChargeRate4") = value
                End Set
            End Property

            Public Property Description As String
                Get
                    Return GetValue(Of String)("Description")
                End Get
                Set(ByVal value As String)
                    Me("Description") = value
                End Set
            End Property

            Public Property FixAmt1 As String
                Get
                    Return GetValue(Of String)("FixAmt1")
                End Get
                Set(ByVal value As String)
                    Me("FixAmt1") = value
                End Set
            End Property

            Public Property FixAmt2 As String
                Get
                    Return GetValue(Of String)("FixAmt2")
                End Get
                Set(ByVal value As String)
                    Me("FixAmt2") = value
                End Set
            End Property

            Public Property FixAmt3 As String
                Get
                    Return GetValue(Of String)("FixAmt3")
                End Get
                Set(ByVal value As String)
                    Me("FixAmt3") = value
                End Set
            End Property

            Public Property FixAmt4 As String
                Get
                    Return GetValue(Of String)("FixAmt4")
                End Get
                Set(ByVal value As String)
                    Me("FixAmt4") = value
                End Set
            End Property

            Public Property KeyInBy As String
                Get
                    Return GetValue(Of String)("KeyInBy")
                End Get
                Set(ByVal value As String)
                    Me("KeyInBy") = value
                End Set
            End Property

            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            Public Property Maximum As String
                Get
                    Return GetValue(Of String)("Maximum")
                End Get
                Set(ByVal value As String)
                    Me("Maximum") = value
                End Set
            End Property

            Public Property Minimum As String
                Get
                    Return GetValue(Of String)("Minimum")
                End Get
                Set(ByVal value As String)
                    Me("Minimum") = value
                End Set
            End Property

            Public Property qChargeCode As String
                Get
                    Return GetValue(Of String)("qChargeCode")
                End Get
                Set(ByVal value As String)
                    Me("qChargeCode") = value
                End Set
            End Property

            Public Property ThresholdAmt1 As String
                Get
                    Return GetValue(Of String)("ThresholdAmt1")
                End Get
                Set(ByVal value As String)
                    Me("ThresholdAmt1") = value
                End Set
            End Property

            Public Property ThresholdAmt2 As String
                Get
                    Return GetValue(Of String)("ThresholdAmt2")
                End Get
                Set(ByVal value As String)
                    Me("ThresholdAmt2") = value
                End Set
            End Property

            Public Property ThresholdAmt3 As String
                Get
                    Return GetValue(Of String)("ThresholdAmt3")
                End Get
                Set(ByVal value As String)
                    Me("ThresholdAmt3") = value
                End Set
            End Property

            Public Property ThresholdAmt4 As String
                Get
                    Return GetValue(Of String)("ThresholdAmt4")
                End Get
                Set(ByVal value As String)
                    Me("ThresholdAmt4") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
