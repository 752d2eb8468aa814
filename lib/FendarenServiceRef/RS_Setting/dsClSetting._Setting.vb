' Stand-in for the _Setting table of the typed dataset dsClSetting (RS_Setting service reference).
Namespace RS_Setting
    Partial Public Class dsClSetting

        ''' <summary>
        ''' Typed table for the _Setting rows. New_SettingRow is the typed way to get a row from it,
        ''' and the properties on _SettingRow read and write the columns that the constructor
        ''' declares.
        ''' </summary>
        Public Class _SettingDataTable
            Inherits FendarenDataTable(Of _SettingRow)

            Public Sub New()
                ' The base constructor takes the table name and then seven name/type pairs, in the
                ' order the columns will hold. Each _SettingRow property finds its column by the
                ' same string, so renaming a column here means changing the matching property's
                ' strings as well.
                MyBase.New("_Setting", "S_Name", GetType(String), "S_Value", GetType(String), "S_Title", GetType(String), "S_CaptionLine", GetType(String), "S_SC_ID", GetType(Int32), "S_ST_ID", GetType(Int32), "S_PutLineAfter", GetType(Int32))
                ' S_Name goes to SetPrimaryKey as the key column. _SettingOption rows carry a
                ' column of the same name and type.
                SetPrimaryKey("S_Name")
            End Sub

            Public Function New_SettingRow() As _SettingRow
                ' NewRow builds the row through the base. If that row is not a _SettingRow, the
                ' CType throws InvalidCastException.
                Return CType(NewRow(), _SettingRow)
            End Function
        End Class

        Public Class _SettingRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' This constructor is Friend and takes a DataRowBuilder, which only System.Data hands
            ''' out, so outside code gets rows from the table rather than with New.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Every property here follows one pattern: Get calls GetValue(Of T) with the column
            ''' name, and Set writes through the row's default indexer. A misspelt name in either
            ''' string fails only at run time.
            ''' </summary>
            Public Property S_Name As String
                Get
                    Return GetValue(Of String)("S_Name")
                End Get
                Set(ByVal value As String)
                    Me("S_Name") = value
                End Set
            End Property

            Public Property S_Value As String
                Get
                    Return GetValue(Of String)("S_Value")
                End Get
                Set(ByVal value As String)
                    Me("S_Value") = value
                End Set
            End Property

            Public Property S_Title As String
                Get
                    Return GetValue(Of String)("S_Title")
                End Get
                Set(ByVal value As String)
                    Me("S_Title") = value
                End Set
            End Property

            Public Property S_CaptionLine As String
                Get
                    Return GetValue(Of String)("S_CaptionLine")
                End Get
                Set(ByVal value As String)
                    Me("S_CaptionLine") = value
                End Set
            End Property

            ''' <summary>
            ''' S_SC_ID has the same Int32 type as SC_ID, the key of _SettingCategory, so the two
            ''' compare without conversion.
            ''' </summary>
            Public Property S_SC_ID As Integer
                Get
                    Return GetValue(Of Integer)("S_SC_ID")
                End Get
                Set(ByVal value As Integer)
                    Me("S_SC_ID") = value
                End Set
            End Property

            ''' <summary>
            ''' S_ST_ID holds an e_SettingType value as a plain Integer, so callers convert it, as
            ''' in CType(row.S_ST_ID, e_SettingType), where 4 gives [Date]. Nothing here rejects a
            ''' number outside 1 to 8.
            ''' </summary>
            Public Property S_ST_ID As Integer
                Get
                    Return GetValue(Of Integer)("S_ST_ID")
                End Get
                Set(ByVal value As Integer)
                    Me("S_ST_ID") = value
                End Set
            End Property

            ''' <summary>
            ''' S_PutLineAfter is an Int32 column, not a Boolean, so any test on it compares
            ''' numbers.
            ''' </summary>
            Public Property S_PutLineAfter As Integer
                Get
                    Return GetValue(Of Integer)("S_PutLineAfter")
                End Get
                Set(ByVal value As Integer)
                    Me("S_PutLineAfter") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
