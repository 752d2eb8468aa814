' Stand-in for the _AgentChargeCodeSdf table of the typed dataset DsProAgyBo (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class DsProAgyBo

        Public Class _AgentChargeCodeSdfDataTable
            Inherits FendarenDataTable(Of _AgentChargeCodeSdfRow)

            Public Sub New()
                ' Eighteen columns: Description, four ChargeRate, four FixAmt, KeyInBy, KeyInDate,
                ' Maximum, Minimum, four ThresholdAmt and qChargeCode. The properties below come
                ' in a different order; they reach columns by name, so the constructor order only
                ' sets column positions. No primary key is declared, so qChargeCode has no Find
                ' helper.
                MyBase.New("_AgentChargeCodeSdf", "Description", GetType(String), "ChargeRate1", GetType(Decimal), "ChargeRate2", GetType(Decimal), "ChargeRate3", GetType(Decimal), "ChargeRate4", GetType(Decimal), "FixAmt1", GetType(Decimal), "FixAmt2", GetType(Decimal), "FixAmt3", GetType(Decimal), "FixAmt4", GetType(Decimal), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "Maximum", GetType(Decimal), "Minimum", GetType(Decimal), "ThresholdAmt1", GetType(Decimal), "ThresholdAmt2", GetType(Decimal), "ThresholdAmt3", GetType(Decimal), "ThresholdAmt4", GetType(Decimal), "qChargeCode", GetType(String))
            End Sub

            Public Function New_AgentChargeCodeSdfRow() As _AgentChargeCodeSdfRow
                Return CType(NewRow(), _AgentChargeCodeSdfRow)
            End Function
        End Class

        Public Class _AgentChargeCodeSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' ChargeRate, FixAmt and ThresholdAmt each come in four numbered columns. The table
            ''' stores them side by side and computes nothing from them, so how set 1 relates to set
            ''' 2 is decided by the code that reads the row.
            ''' </summary>
            Public Property ChargeRate1 As Decimal
                Get
                    Return GetValue(Of Decimal)("ChargeRate1")
                End Get
                Set(ByVal value As Decimal)
                    Me("ChargeRate1") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal stores values in base ten exactly, so 0.1 + 0.2 gives exactly 0.3 here. That
            ''' differs from the Double BaseRate of _AgentBaseRateChartSdf.
            ''' </summary>
            Public Property ChargeRate2 As Decimal
                Get
                    Return GetValue(Of Decimal)("ChargeRate2")
                End Get
                Set(ByVal value As Decimal)
                    Me("ChargeRate2") = value
                End Set
            End Property

            Public Property ChargeRate3 As Decimal
                Get
                    Return GetValue(Of Decimal)("ChargeRate3")
                End Get
                Set(ByVal value As Decimal)
                    Me("ChargeRate3") = value
                End Set
            End Property

            Public Property ChargeRate4 As Decimal
                Get
                    Return GetValue(Of Decimal)("ChargeRate4")
                End Get
                Set(ByVal value As Decimal)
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

            ''' <summary>
            ''' The FixAmt columns are also Decimal, so properties and columns agree and no
            ''' conversion happens on get or set.
            ''' </summary>
            Public Property FixAmt1 As Decimal
                Get
                    Return GetValue(Of Decimal)("FixAmt1")
                End Get
                Set(ByVal value As Decimal)
                    Me("FixAmt1") = value
                End Set
            End Property

            Public Property FixAmt2 As Decimal
                Get
                    Return GetValue(Of Decimal)("FixAmt2")
                End Get
                Set(ByVal value As Decimal)
                    Me("FixAmt2") = value
                End Set
            End Property

            Public Property FixAmt3 As Decimal
                Get
                    Return GetValue(Of Decimal)("FixAmt3")
                End Get
                Set(ByVal value As Decimal)
                    Me("FixAmt3") = value
                End Set
            End Property

            Public Property FixAmt4 As Decimal
                Get
                    Return GetValue(Of Decimal)("FixAmt4")
                End Get
                Set(ByVal value As Decimal)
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

            ''' <summary>
            ''' Maximum and Minimum are separate columns. This code checks no ordering between them,
            ''' such as Minimum not exceeding Maximum.
            ''' </summary>
            Public Property Maximum As Decimal
                Get
                    Return GetValue(Of Decimal)("Maximum")
                End Get
                Set(ByVal value As Decimal)
                    Me("Maximum") = value
                End Set
            End Property

            Public Property Minimum As Decimal
                Get
                    Return GetValue(Of Decimal)("Minimum")
                End Get
                Set(ByVal value As Decimal)
                    Me("Minimum") = value
                End Set
            End Property

            ''' <summary>
            ''' The ThresholdAmt columns are plain Decimal values; whether they must rise from 1 to
            ''' 4 is not checked here.
            ''' </summary>
            Public Property ThresholdAmt1 As Decimal
                Get
                    Return GetValue(Of Decimal)("ThresholdAmt1")
                End Get
                Set(ByVal value As Decimal)
                    Me("ThresholdAmt1") = value
                End Set
            End Property

            Public Property ThresholdAmt2 As Decimal
                Get
                    Return GetValue(Of Decimal)("ThresholdAmt2")
                End Get
                Set(ByVal value As Decimal)
                    Me("ThresholdAmt2") = value
                End Set
            End Property

            Public Property ThresholdAmt3 As Decimal
                Get
                    Return GetValue(Of Decimal)("ThresholdAmt3")
                End Get
                Set(ByVal value As Decimal)
                    Me("ThresholdAmt3") = value
                End Set
            End Property

            Public Property ThresholdAmt4 As Decimal
                Get
                    Return GetValue(Of Decimal)("ThresholdAmt4")
                End Get
                Set(ByVal value As Decimal)
                    Me("ThresholdAmt4") = value
                End Set
            End Property

            ''' <summary>
            ''' qChargeCode is the last column declared but has the last property here as well. It
            ''' carries no key constraint in this code, so the table sets no rule against two rows
            ''' sharing a code.
            ''' </summary>
            Public Property qChargeCode As String
                Get
                    Return GetValue(Of String)("qChargeCode")
                End Get
                Set(ByVal value As String)
                    Me("qChargeCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
