' Stand-in for the aaAAARptDataDependencyList table of the typed dataset dsSDFGeneral (RS_RadarReport service reference).
Namespace RS_RadarReport
    Partial Public Class dsSDFGeneral

        ''' <summary>
        ''' Two-column table of string pairs. It is the only one of these tables with a helper that
        ''' both builds a row and inserts it.
        ''' </summary>
        Public Class aaAAARptDataDependencyListDataTable
            Inherits FendarenDataTable(Of aaAAARptDataDependencyListRow)

            Public Sub New()
                MyBase.New("aaAAARptDataDependencyList", "qRptName", GetType(String), "sp_Name", GetType(String))
            End Sub

            Public Function NewaaAAARptDataDependencyListRow() As aaAAARptDataDependencyListRow
                Return CType(NewRow(), aaAAARptDataDependencyListRow)
            End Function

            ''' <summary>
            ''' Builds a detached row, fills both columns, then adds it. For example,
            ''' AddaaAAARptDataDependencyListRow("R1", "sp_A") grows Rows by one and returns that
            ''' same row. The method makes no duplicate check, so repeating a pair adds a second
            ''' row.
            ''' </summary>
            Public Function AddaaAAARptDataDependencyListRow(ByVal qRptName As String, ByVal sp_Name As String) As aaAAARptDataDependencyListRow
               Dim row As aaAAARptDataDependencyListRow = NewaaAAARptDataDependencyListRow()
               row.qRptName = qRptName
               row.sp_Name = sp_Name
               ' Both values are set before Rows.Add, so the row enters the table already complete
               ' instead of half-filled.
               Rows.Add(row)
               Return row
            End Function
        End Class

        Public Class aaAAARptDataDependencyListRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property qRptName As String
                Get
                    Return GetValue(Of String)("qRptName")
                End Get
                Set(ByVal value As String)
                    Me("qRptName") = value
                End Set
            End Property

            Public Property sp_Name As String
                Get
                    Return GetValue(Of String)("sp_Name")
                End Get
                Set(ByVal value As String)
                    Me("sp_Name") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
