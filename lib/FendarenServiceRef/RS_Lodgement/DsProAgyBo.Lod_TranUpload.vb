' Stand-in for the Lod_TranUpload table of the typed dataset DsProAgyBo (RS_Lodgement service reference).
Namespace RS_Lodgement
    Partial Public Class DsProAgyBo

        ''' <summary>
        ''' Typed table for uploaded transaction records with sixteen columns. The client sends it
        ''' through Lod_TranUpload_Update. Reading the records back through Lod_TranUpload_Get
        ''' returns a different type, pvGetLodTranUploadPaidStatusDataTable, not this one.
        ''' </summary>
        Public Class Lod_TranUploadDataTable
            Inherits FendarenDataTable(Of Lod_TranUploadRow)

            Public Sub New()
                ' There are two Decimal amount columns, three DateTime columns (EffectiveDate,
                ' KeyInDate, MatchDate) and eleven string columns. SubProductID is declared last,
                ' and the properties below follow this same order.
                MyBase.New("Lod_TranUpload", "AccPolicyNo", GetType(String), "ClientName", GetType(String), "CommissionAmount", GetType(Decimal), "ContributionAmount", GetType(Decimal), "CovenantCode", GetType(String), "EffectiveDate", GetType(DateTime), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "MatchDate", GetType(DateTime), "RecordType", GetType(String), "Status", GetType(String), "UploadFileName", GetType(String), "qAgentCode", GetType(String), "qFundCode", GetType(String), "qStockCode", GetType(String), "SubProductID", GetType(String))
            End Sub

            Public Function NewLod_TranUploadRow() As Lod_TranUploadRow
                ' The row is detached until it is passed to AddLod_TranUploadRow or Rows.Add.
                ' Until then it is not serialized with the table.
                Return CType(NewRow(), Lod_TranUploadRow)
            End Function

            ''' <summary>
            ''' After Rows.Add the row's RowState is Added until AcceptChanges is called. Adding a
            ''' row that already belongs to a table throws ArgumentException.
            ''' </summary>
            Public Sub AddLod_TranUploadRow(ByVal row As Lod_TranUploadRow)
                Rows.Add(row)
            End Sub
        End Class

        Public Class Lod_TranUploadRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property AccPolicyNo As String
                Get
                    Return GetValue(Of String)("AccPolicyNo")
                End Get
                Set(ByVal value As String)
                    Me("AccPolicyNo") = value
                End Set
            End Property

            Public Property ClientName As String
                Get
                    Return GetValue(Of String)("ClientName")
                End Get
                Set(ByVal value As String)
                    Me("ClientName") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal keeps base-ten amounts exact. For example, 0.1 + 0.2 gives exactly 0.3 here,
            ''' whereas Double would give 0.30000000000000004.
            ''' </summary>
            Public Property CommissionAmount As Decimal
                Get
                    Return GetValue(Of Decimal)("CommissionAmount")
                End Get
                Set(ByVal value As Decimal)
                    Me("CommissionAmount") = value
                End Set
            End Property

            ''' <summary>
            ''' Both amount columns share the Decimal type. Adding or comparing CommissionAmount and
            ''' ContributionAmount therefore needs no conversion and loses no precision.
            ''' </summary>
            Public Property ContributionAmount As Decimal
                Get
                    Return GetValue(Of Decimal)("ContributionAmount")
                End Get
                Set(ByVal value As Decimal)
                    Me("ContributionAmount") = value
                End Set
            End Property

            Public Property CovenantCode As String
                Get
                    Return GetValue(Of String)("CovenantCode")
                End Get
                Set(ByVal value As String)
                    Me("CovenantCode") = value
                End Set
            End Property

            Public Property EffectiveDate As Date
                Get
                    Return GetValue(Of Date)("EffectiveDate")
                End Get
                Set(ByVal value As Date)
                    Me("EffectiveDate") = value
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
            ''' MatchDate is the third DateTime column, next to EffectiveDate and KeyInDate. Like
            ''' them, it is read with the Date type argument, which is the same type as DateTime.
            ''' </summary>
            Public Property MatchDate As Date
                Get
                    Return GetValue(Of Date)("MatchDate")
                End Get
                Set(ByVal value As Date)
                    Me("MatchDate") = value
                End Set
            End Property

            ''' <summary>
            ''' RecordType and Status are free strings. The table does not check them against any
            ''' list, so the values must be in the form the service expects.
            ''' </summary>
            Public Property RecordType As String
                Get
                    Return GetValue(Of String)("RecordType")
                End Get
                Set(ByVal value As String)
                    Me("RecordType") = value
                End Set
            End Property

            Public Property Status As String
                Get
                    Return GetValue(Of String)("Status")
                End Get
                Set(ByVal value As String)
                    Me("Status") = value
                End Set
            End Property

            ''' <summary>
            ''' UploadFileName is stored on each row. Rows from one upload carry the same name only
            ''' if the caller sets it on every row.
            ''' </summary>
            Public Property UploadFileName As String
                Get
                    Return GetValue(Of String)("UploadFileName")
                End Get
                Set(ByVal value As String)
                    Me("UploadFileName") = value
                End Set
            End Property

            ''' <summary>
            ''' The q-prefixed agent, fund and stock code columns use different names from AgentCode
            ''' in Lod_Main. Code moving values between the two tables has to map the names
            ''' explicitly.
            ''' </summary>
            Public Property qAgentCode As String
                Get
                    Return GetValue(Of String)("qAgentCode")
                End Get
                Set(ByVal value As String)
                    Me("qAgentCode") = value
                End Set
            End Property

            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
                End Set
            End Property

            Public Property qStockCode As String
                Get
                    Return GetValue(Of String)("qStockCode")
                End Get
                Set(ByVal value As String)
                    Me("qStockCode") = value
                End Set
            End Property

            ''' <summary>
            ''' SubProductID is named differently from SubProduct in Lod_Main. A by-name lookup
            ''' using one table's column name fails on the other table.
            ''' </summary>
            Public Property SubProductID As String
                Get
                    Return GetValue(Of String)("SubProductID")
                End Get
                Set(ByVal value As String)
                    Me("SubProductID") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
