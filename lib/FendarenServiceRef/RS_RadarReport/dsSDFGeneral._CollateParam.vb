' Stand-in for the _CollateParam table of the typed dataset dsSDFGeneral (RS_RadarReport service reference).
Namespace RS_RadarReport
    Partial Public Class dsSDFGeneral

        ''' <summary>
        ''' Defines the two-column _CollateParam table of dsSDFGeneral, with Parameter and Report_ID
        ''' both strings. Its row class has properties that read via GetValue(Of String) and write
        ''' via the indexer under the same column names.
        ''' </summary>
        Public Class _CollateParamDataTable
            Inherits FendarenDataTable(Of _CollateParamRow)

            Public Sub New()
                MyBase.New("_CollateParam", "Parameter", GetType(String), "Report_ID", GetType(String))
            End Sub

            ''' <summary>
            ''' Returns the base class's new row cast to _CollateParamRow, and CType throws if it is
            ''' some other type.
            ''' </summary>
            Public Function New_CollateParamRow() As _CollateParamRow
                Return CType(NewRow(), _CollateParamRow)
            End Function
        End Class

        Public Class _CollateParamRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property Parameter As String
                Get
                    Return GetValue(Of String)("Parameter")
                End Get
                Set(ByVal value As String)
                    Me("Parameter") = value
                End Set
            End Property

            ''' <summary>
            ''' Report_ID is a String column here, so numeric identifiers are stored as text.
            ''' </summary>
            Public Property Report_ID As String
                Get
                    Return GetValue(Of String)("Report_ID")
                End Get
                Set(ByVal value As String)
                    Me("Report_ID") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
