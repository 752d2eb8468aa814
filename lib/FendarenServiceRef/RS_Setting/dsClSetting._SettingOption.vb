' Stand-in for the _SettingOption table of the typed dataset dsClSetting (RS_Setting service reference).
Namespace RS_Setting
    Partial Public Class dsClSetting

        Public Class _SettingOptionDataTable
            Inherits FendarenDataTable(Of _SettingOptionRow)

            Public Sub New()
                ' Unlike the other setting tables, no SetPrimaryKey call follows. Nothing here
                ' stops several rows from sharing one S_Name, so a single setting name can carry a
                ' list of SO_Title/SO_Value rows.
                MyBase.New("_SettingOption", "S_Name", GetType(String), "SO_Title", GetType(String), "SO_Value", GetType(String))
            End Sub

            Public Function New_SettingOptionRow() As _SettingOptionRow
                ' This throws InvalidCastException if the base returns any row type other than
                ' _SettingOptionRow.
                Return CType(NewRow(), _SettingOptionRow)
            End Function
        End Class

        Public Class _SettingOptionRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' This column has the same name and String type as the key of _Setting, so values
            ''' match across the two tables without conversion.
            ''' </summary>
            Public Property S_Name As String
                Get
                    Return GetValue(Of String)("S_Name")
                End Get
                Set(ByVal value As String)
                    Me("S_Name") = value
                End Set
            End Property

            Public Property SO_Title As String
                Get
                    Return GetValue(Of String)("SO_Title")
                End Get
                Set(ByVal value As String)
                    Me("SO_Title") = value
                End Set
            End Property

            ''' <summary>
            ''' SO_Value is always a String, whatever kind S_ST_ID gives the setting, so callers
            ''' convert it themselves.
            ''' </summary>
            Public Property SO_Value As String
                Get
                    Return GetValue(Of String)("SO_Value")
                End Get
                Set(ByVal value As String)
                    Me("SO_Value") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
