' Stand-in for the _AgentMasterSpecialSdf table of the typed dataset DsProAgyBo (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class DsProAgyBo

        ''' <summary>
        ''' Defines a nine-column table and its typed row, with New, Add and Remove helpers but no
        ''' primary key or Find method. A caller builds a row with New_AgentMasterSpecialSdfRow,
        ''' sets its properties and passes it to Add_AgentMasterSpecialSdfRow.
        ''' Remove_AgentMasterSpecialSdfRow takes that same row object back out. All nine columns
        ''' share their names and types with columns of _AgentMasterHst.
        ''' </summary>
        Public Class _AgentMasterSpecialSdfDataTable
            Inherits FendarenDataTable(Of _AgentMasterSpecialSdfRow)

            Public Sub New()
                ' Nineteen arguments: the table name and nine name/type pairs. The two rates are
                ' Decimal, and KeyInDate is the only date column.
                MyBase.New("_AgentMasterSpecialSdf", "AgencySharingRate", GetType(Decimal), "FundCommCat", GetType(String), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "OverrideRate", GetType(Decimal), "OvrCalcBasis", GetType(String), "qAgentCode", GetType(String), "qCommAssetClass", GetType(String), "qSubAgentCode", GetType(String))
            End Sub

            Public Function New_AgentMasterSpecialSdfRow() As _AgentMasterSpecialSdfRow
                Return CType(NewRow(), _AgentMasterSpecialSdfRow)
            End Function

            ''' <summary>
            ''' Adds no checks of its own before Rows.Add, and the table has no key, so keeping rows
            ''' unique is left to the caller.
            ''' </summary>
            Public Sub Add_AgentMasterSpecialSdfRow(ByVal row As _AgentMasterSpecialSdfRow)
                Rows.Add(row)
            End Sub

            ''' <summary>
            ''' Takes the row object itself, not key values. Because the table has no key, a row
            ''' cannot be located by value here, so the caller needs a reference to it or must
            ''' search Rows.
            ''' </summary>
            Public Sub Remove_AgentMasterSpecialSdfRow(ByVal row As _AgentMasterSpecialSdfRow)
                Rows.Remove(row)
            End Sub
        End Class

        Public Class _AgentMasterSpecialSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend scope keeps code outside this assembly from building rows directly.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property AgencySharingRate As Decimal
                Get
                    Return GetValue(Of Decimal)("AgencySharingRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("AgencySharingRate") = value
                End Set
            End Property

            Public Property FundCommCat As String
                Get
                    Return GetValue(Of String)("FundCommCat")
                End Get
                Set(ByVal value As String)
                    Me("FundCommCat") = value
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

            Public Property OverrideRate As Decimal
                Get
                    Return GetValue(Of Decimal)("OverrideRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("OverrideRate") = value
                End Set
            End Property

            ''' <summary>
            ''' OvrCalcBasis is a free String, and nothing in this class restricts which values it
            ''' holds.
            ''' </summary>
            Public Property OvrCalcBasis As String
                Get
                    Return GetValue(Of String)("OvrCalcBasis")
                End Get
                Set(ByVal value As String)
                    Me("OvrCalcBasis") = value
                End Set
            End Property

            Public Property qAgentCode As String
                Get
                    Return GetValue(Of String)("qAgentCode")
                End Get
                Set(ByVal value As String)
                    Me("qAgentCode") = value
                End Set
            End Property

            Public Property qCommAssetClass As String
                Get
                    Return GetValue(Of String)("qCommAssetClass")
                End Get
                Set(ByVal value As String)
                    Me("qCommAssetClass") = value
                End Set
            End Property

            Public Property qSubAgentCode As String
                Get
                    Return GetValue(Of String)("qSubAgentCode")
                End Get
                Set(ByVal value As String)
                    Me("qSubAgentCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
