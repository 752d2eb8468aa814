' Stand-in for the _SettingCategory table of the typed dataset dsClSetting (RS_Setting service reference).
Namespace RS_Setting
    Partial Public Class dsClSetting

        Public Class _SettingCategoryDataTable
            Inherits FendarenDataTable(Of _SettingCategoryRow)

            Public Sub New()
                ' The table has two columns, SC_ID as Int32 and SC_Title as String, passed as
                ' name/type pairs after the table name.
                MyBase.New("_SettingCategory", "SC_ID", GetType(Int32), "SC_Title", GetType(String))
                ' SC_ID is passed as the key column. _SettingRow.S_SC_ID uses the same Int32 type.
                SetPrimaryKey("SC_ID")
            End Sub

            Public Function New_SettingCategoryRow() As _SettingCategoryRow
                ' This casts the base NewRow result and throws InvalidCastException if it is not a
                ' _SettingCategoryRow.
                Return CType(NewRow(), _SettingCategoryRow)
            End Function
        End Class

        Public Class _SettingCategoryRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' As with the other row classes, the Friend constructor means rows come from
            ''' New_SettingCategoryRow rather than from outside code.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property SC_ID As Integer
                Get
                    Return GetValue(Of Integer)("SC_ID")
                End Get
                Set(ByVal value As Integer)
                    Me("SC_ID") = value
                End Set
            End Property

            Public Property SC_Title As String
                Get
                    Return GetValue(Of String)("SC_Title")
                End Get
                Set(ByVal value As String)
                    Me("SC_Title") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
