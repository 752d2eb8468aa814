' Stand-in for the _RptMailList table of the typed dataset dsSDFGeneral (RS_RadarReport service reference).
Namespace RS_RadarReport
    Partial Public Class dsSDFGeneral

        ''' <summary>
        ''' Defines the four-column _RptMailList table of dsSDFGeneral, all strings. Its row class
        ''' has properties that read via GetValue(Of String) and write via the indexer under
        ''' matching column names.
        ''' </summary>
        Public Class _RptMailListDataTable
            Inherits FendarenDataTable(Of _RptMailListRow)

            Public Sub New()
                ' Column order is MailGroup, vaDesc, Email, sType; the row properties are declared
                ' in a different order, which does not affect the table's columns.
                MyBase.New("_RptMailList", "MailGroup", GetType(String), "vaDesc", GetType(String), "Email", GetType(String), "sType", GetType(String))
            End Sub

            ''' <summary>
            ''' Casts the base class's new row, and CType throws InvalidCastException if it is not a
            ''' _RptMailListRow.
            ''' </summary>
            Public Function New_RptMailListRow() As _RptMailListRow
                Return CType(NewRow(), _RptMailListRow)
            End Function
        End Class

        Public Class _RptMailListRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property Email As String
                Get
                    Return GetValue(Of String)("Email")
                End Get
                Set(ByVal value As String)
                    Me("Email") = value
                End Set
            End Property

            ''' <summary>
            ''' MailGroup is also a column of _CollateParamSetting in this dataset, and no relation
            ''' between the two tables is defined in this code.
            ''' </summary>
            Public Property MailGroup As String
                Get
                    Return GetValue(Of String)("MailGroup")
                End Get
                Set(ByVal value As String)
                    Me("MailGroup") = value
                End Set
            End Property

            Public Property sType As String
                Get
                    Return GetValue(Of String)("sType")
                End Get
                Set(ByVal value As String)
                    Me("sType") = value
                End Set
            End Property

            Public Property vaDesc As String
                Get
                    Return GetValue(Of String)("vaDesc")
                End Get
                Set(ByVal value As String)
                    Me("vaDesc") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
