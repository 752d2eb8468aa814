' Stand-in for the _ReportWizardTree table of the typed dataset dsSDFGeneral (RS_RadarReport service reference).
Namespace RS_RadarReport
    Partial Public Class dsSDFGeneral

        ''' <summary>
        ''' Defines the _ReportWizardTree table of dsSDFGeneral with four String and two Int32
        ''' columns, plus a row class with a typed property per column. Getters call GetValue with
        ''' the property's type and setters use the row indexer, both keyed on the column name. It
        ''' shares its table name with the table in dsClReportWizard. There, AWT_AWT_ID is Int32 and
        ''' the row has no typed accessors, so the two row types are not interchangeable.
        ''' </summary>
        Public Class _ReportWizardTreeDataTable
            Inherits FendarenDataTable(Of _ReportWizardTreeRow)

            Public Sub New()
                ' AWT_AWT_ID and AWT_AW_ID are String here while AWT_ID and AWT_Icon are Int32,
                ' and the property types below follow the same split.
                MyBase.New("_ReportWizardTree", "AWT_AWT_ID", GetType(String), "AWT_AW_ID", GetType(String), "AWT_ID", GetType(Int32), "AWT_Icon", GetType(Int32), "AWT_Title", GetType(String), "AWT_ToolTip", GetType(String))
            End Sub

            Public Function New_ReportWizardTreeRow() As _ReportWizardTreeRow
                Return CType(NewRow(), _ReportWizardTreeRow)
            End Function
        End Class

        Public Class _ReportWizardTreeRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property AWT_AWT_ID As String
                Get
                    Return GetValue(Of String)("AWT_AWT_ID")
                End Get
                Set(ByVal value As String)
                    Me("AWT_AWT_ID") = value
                End Set
            End Property

            Public Property AWT_AW_ID As String
                Get
                    Return GetValue(Of String)("AWT_AW_ID")
                End Get
                Set(ByVal value As String)
                    Me("AWT_AW_ID") = value
                End Set
            End Property

            ''' <summary>
            ''' Reads through GetValue(Of Integer) to match the Int32 column, and the setter stores
            ''' the Integer value under "AWT_ID".
            ''' </summary>
            Public Property AWT_ID As Integer
                Get
                    Return GetValue(Of Integer)("AWT_ID")
                End Get
                Set(ByVal value As Integer)
                    Me("AWT_ID") = value
                End Set
            End Property

            Public Property AWT_Icon As Integer
                Get
                    Return GetValue(Of Integer)("AWT_Icon")
                End Get
                Set(ByVal value As Integer)
                    Me("AWT_Icon") = value
                End Set
            End Property

            Public Property AWT_Title As String
                Get
                    Return GetValue(Of String)("AWT_Title")
                End Get
                Set(ByVal value As String)
                    Me("AWT_Title") = value
                End Set
            End Property

            Public Property AWT_ToolTip As String
                Get
                    Return GetValue(Of String)("AWT_ToolTip")
                End Get
                Set(ByVal value As String)
                    Me("AWT_ToolTip") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
