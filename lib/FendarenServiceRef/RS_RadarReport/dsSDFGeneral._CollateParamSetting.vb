' Stand-in for the _CollateParamSetting table of the typed dataset dsSDFGeneral (RS_RadarReport service reference).
Namespace RS_RadarReport
    Partial Public Class dsSDFGeneral

        ''' <summary>
        ''' Defines the _CollateParamSetting table of dsSDFGeneral, with seven string columns set up
        ''' by the constructor and one typed String property per column on the row class. Each
        ''' property's getter uses GetValue(Of String) and its setter uses the row indexer, both
        ''' keyed on a literal column name that must match the constructor's list. Rows come from
        ''' New_CollateParamSettingRow, which casts the base class's new row.
        ''' </summary>
        Public Class _CollateParamSettingDataTable
            Inherits FendarenDataTable(Of _CollateParamSettingRow)

            Public Sub New()
                ' After the table name, the arguments pair each column name with its type, and
                ' these seven columns are all String.
                MyBase.New("_CollateParamSetting", "ArrCaption", GetType(String), "DefValue", GetType(String), "MailGroup", GetType(String), "Parameter", GetType(String), "SubSearchInfo", GetType(String), "TaskName", GetType(String), "Type", GetType(String))
            End Sub

            Public Function New_CollateParamSettingRow() As _CollateParamSettingRow
                Return CType(NewRow(), _CollateParamSettingRow)
            End Function
        End Class

        Public Class _CollateParamSettingRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend keeps construction inside this assembly, so outside code obtains rows through
            ''' New_CollateParamSettingRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property ArrCaption As String
                Get
                    Return GetValue(Of String)("ArrCaption")
                End Get
                Set(ByVal value As String)
                    Me("ArrCaption") = value
                End Set
            End Property

            ''' <summary>
            ''' DefValue and Type share names with columns of aaAAARptUserRptProcSetting in
            ''' dsClReportWizard, but they are separate columns of separate tables.
            ''' </summary>
            Public Property DefValue As String
                Get
                    Return GetValue(Of String)("DefValue")
                End Get
                Set(ByVal value As String)
                    Me("DefValue") = value
                End Set
            End Property

            Public Property MailGroup As String
                Get
                    Return GetValue(Of String)("MailGroup")
                End Get
                Set(ByVal value As String)
                    Me("MailGroup") = value
                End Set
            End Property

            ''' <summary>
            ''' Parameter also appears in _CollateParam of the same dataset, and nothing in this
            ''' code links the two tables.
            ''' </summary>
            Public Property Parameter As String
                Get
                    Return GetValue(Of String)("Parameter")
                End Get
                Set(ByVal value As String)
                    Me("Parameter") = value
                End Set
            End Property

            Public Property SubSearchInfo As String
                Get
                    Return GetValue(Of String)("SubSearchInfo")
                End Get
                Set(ByVal value As String)
                    Me("SubSearchInfo") = value
                End Set
            End Property

            Public Property TaskName As String
                Get
                    Return GetValue(Of String)("TaskName")
                End Get
                Set(ByVal value As String)
                    Me("TaskName") = value
                End Set
            End Property

            Public Property Type As String
                Get
                    Return GetValue(Of String)("Type")
                End Get
                Set(ByVal value As String)
                    Me("Type") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
