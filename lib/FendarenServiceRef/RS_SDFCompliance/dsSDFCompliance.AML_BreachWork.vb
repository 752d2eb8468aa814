' Stand-in for the AML_BreachWork table of the typed dataset dsSDFCompliance (RS_SDFCompliance service reference).
Namespace RS_SDFCompliance
    Partial Public Class dsSDFCompliance

        ''' <summary>
        ''' Typed table with three columns and no key or lookup method.
        ''' </summary>
        Public Class AML_BreachWorkDataTable
            Inherits FendarenDataTable(Of AML_BreachWorkRow)

            Public Sub New()
                ' Declares ArchiveFlag, ArchiveDate and BreachSerialCode. The row class below has
                ' properties only for the first two, so BreachSerialCode is read and written
                ' through the row's indexer by name.
                MyBase.New("AML_BreachWork", "ArchiveFlag", GetType(Boolean), "ArchiveDate", GetType(DateTime), "BreachSerialCode", GetType(String))
            End Sub

            Public Function NewAML_BreachWorkRow() As AML_BreachWorkRow
                Return CType(NewRow(), AML_BreachWorkRow)
            End Function
        End Class

        Public Class AML_BreachWorkRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Reads and writes the ArchiveDate column by name; the literal must stay in step with
            ''' the constructor's spelling.
            ''' </summary>
            Public Property ArchiveDate As Date
                Get
                    Return GetValue(Of Date)("ArchiveDate")
                End Get
                Set(ByVal value As Date)
                    Me("ArchiveDate") = value
                End Set
            End Property

            Public Property ArchiveFlag As Boolean
                Get
                    Return GetValue(Of Boolean)("ArchiveFlag")
                End Get
                Set(ByVal value As Boolean)
                    Me("ArchiveFlag") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
