' Stand-in for the BoAAAFeeAccrualEOMTmpPmt table of the typed dataset dsSDFAccounting (RS_SDFAccounting service reference).
Namespace RS_SDFAccounting
    Partial Public Class dsSDFAccounting

        ''' <summary>
        ''' Typed table for the rows sent to CreatePMPmtJournal: one fund code and four dates per
        ''' row. Unlike BoAAAFeeAccrualSdfDataTable, it declares no add or remove helpers.
        ''' </summary>
        Public Class BoAAAFeeAccrualEOMTmpPmtDataTable
            Inherits FendarenDataTable(Of BoAAAFeeAccrualEOMTmpPmtRow)

            Public Sub New()
                ' The arguments are the table name followed by alternating column names and types.
                ' Each name must match the string its row property uses, because the row finds
                ' columns by name at run time.
                MyBase.New("BoAAAFeeAccrualEOMTmpPmt", "EOMDate", GetType(DateTime), "MngFeePayDate", GetType(DateTime), "PerfFeePayDate", GetType(DateTime), "qFundCode", GetType(String), "TrusteeFeePayDate", GetType(DateTime))
            End Sub

            Public Function NewBoAAAFeeAccrualEOMTmpPmtRow() As BoAAAFeeAccrualEOMTmpPmtRow
                ' CType throws InvalidCastException if NewRow does not build this row type. The
                ' new row is not yet part of the table.
                Return CType(NewRow(), BoAAAFeeAccrualEOMTmpPmtRow)
            End Function
        End Class

        Public Class BoAAAFeeAccrualEOMTmpPmtRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Reads go through GetValue(Of Date) and writes through the default indexer, into the
            ''' DateTime column of the same name.
            ''' </summary>
            Public Property EOMDate As Date
                Get
                    Return GetValue(Of Date)("EOMDate")
                End Get
                Set(ByVal value As Date)
                    Me("EOMDate") = value
                End Set
            End Property

            Public Property MngFeePayDate As Date
                Get
                    Return GetValue(Of Date)("MngFeePayDate")
                End Get
                Set(ByVal value As Date)
                    Me("MngFeePayDate") = value
                End Set
            End Property

            Public Property PerfFeePayDate As Date
                Get
                    Return GetValue(Of Date)("PerfFeePayDate")
                End Get
                Set(ByVal value As Date)
                    Me("PerfFeePayDate") = value
                End Set
            End Property

            ''' <summary>
            ''' qFundCode is the only String column in this table. The other four are DateTime.
            ''' </summary>
            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
                End Set
            End Property

            Public Property TrusteeFeePayDate As Date
                Get
                    Return GetValue(Of Date)("TrusteeFeePayDate")
                End Get
                Set(ByVal value As Date)
                    Me("TrusteeFeePayDate") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
