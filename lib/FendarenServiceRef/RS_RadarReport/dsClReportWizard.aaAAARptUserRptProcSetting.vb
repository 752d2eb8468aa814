' Stand-in for the aaAAARptUserRptProcSetting table of the typed dataset dsClReportWizard (RS_RadarReport service reference).
Namespace RS_RadarReport
    Partial Public Class dsClReportWizard

        ''' <summary>
        ''' Defines the aaAAARptUserRptProcSetting table of dsClReportWizard, whose ten columns are
        ''' all strings, and a row class with one typed String property per column. The table
        ''' constructor fixes the column names and types. Each row property reads through
        ''' GetValue(Of String) and writes through the row's indexer using the same literal name, so
        ''' a column name must match in both places. New rows come from
        ''' NewaaAAARptUserRptProcSettingRow, which casts the base class's new row to this row type.
        ''' </summary>
        Public Class aaAAARptUserRptProcSettingDataTable
            Inherits FendarenDataTable(Of aaAAARptUserRptProcSettingRow)

            ''' <summary>
            ''' After the table name, the arguments alternate column name and column type, and all
            ''' ten pairs here are String.
            ''' </summary>
            Public Sub New()
                MyBase.New("aaAAARptUserRptProcSetting", "AutoValue", GetType(String), "CaptionValue", GetType(String), "DefValue", GetType(String), "FileType", GetType(String), "Param", GetType(String), "Template", GetType(String), "TemplatePath", GetType(String), "Type", GetType(String), "qProcName", GetType(String), "vaExternalLink", GetType(String))
            End Sub

            ''' <summary>
            ''' The cast succeeds only when the base NewRow builds an aaAAARptUserRptProcSettingRow;
            ''' otherwise CType raises InvalidCastException.
            ''' </summary>
            Public Function NewaaAAARptUserRptProcSettingRow() As aaAAARptUserRptProcSettingRow
                Return CType(NewRow(), aaAAARptUserRptProcSettingRow)
            End Function
        End Class

        Public Class aaAAARptUserRptProcSettingRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend limits direct construction to this assembly, so code outside it gets rows
            ''' from NewaaAAARptUserRptProcSettingRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' The getter and setter both key on the literal "AutoValue", so renaming the property
            ''' does not rename the column.
            ''' </summary>
            Public Property AutoValue As String
                Get
                    Return GetValue(Of String)("AutoValue")
                End Get
                Set(ByVal value As String)
                    Me("AutoValue") = value
                End Set
            End Property

            Public Property CaptionValue As String
                Get
                    Return GetValue(Of String)("CaptionValue")
                End Get
                Set(ByVal value As String)
                    Me("CaptionValue") = value
                End Set
            End Property

            Public Property DefValue As String
                Get
                    Return GetValue(Of String)("DefValue")
                End Get
                Set(ByVal value As String)
                    Me("DefValue") = value
                End Set
            End Property

            Public Property FileType As String
                Get
                    Return GetValue(Of String)("FileType")
                End Get
                Set(ByVal value As String)
                    Me("FileType") = value
                End Set
            End Property

            Public Property Param As String
                Get
                    Return GetValue(Of String)("Param")
                End Get
                Set(ByVal value As String)
                    Me("Param") = value
                End Set
            End Property

            Public Property Template As String
                Get
                    Return GetValue(Of String)("Template")
                End Get
                Set(ByVal value As String)
                    Me("Template") = value
                End Set
            End Property

            Public Property TemplatePath As String
                Get
                    Return GetValue(Of String)("TemplatePath")
                End Get
                Set(ByVal value As String)
                    Me("TemplatePath") = value
                End Set
            End Property

            ''' <summary>
            ''' The column named Type holds a string and not a System.Type, as the constructor's
            ''' GetType(String) pair for "Type" shows.
            ''' </summary>
            Public Property Type As String
                Get
                    Return GetValue(Of String)("Type")
                End Get
                Set(ByVal value As String)
                    Me("Type") = value
                End Set
            End Property

            ''' <summary>
            ''' Like the other properties, the setter assigns the value unchanged through the
            ''' indexer, and the getter returns whatever GetValue(Of String) yields for that column.
            ''' </summary>
            Public Property qProcName As String
                Get
                    Return GetValue(Of String)("qProcName")
                End Get
                Set(ByVal value As String)
                    Me("qProcName") = value
                End Set
            End Property

            ''' <summary>
            ''' This is the last of the ten columns; its position in the constructor list, not here,
            ''' is where it is declared to the table.
            ''' </summary>
            Public Property vaExternalLink As String
                Get
                    Return GetValue(Of String)("vaExternalLink")
                End Get
                Set(ByVal value As String)
                    Me("vaExternalLink") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
