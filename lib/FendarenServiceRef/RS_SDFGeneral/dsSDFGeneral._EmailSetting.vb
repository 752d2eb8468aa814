' Stand-in for the _EmailSetting table of the typed dataset dsSDFGeneral (RS_SDFGeneral service reference).
Namespace RS_SDFGeneral
    Partial Public Class dsSDFGeneral

        ''' <summary>
        ''' Typed table for the _EmailSetting columns; there is no Add helper, so rows from
        ''' New_EmailSettingRow must be added through Rows.Add.
        ''' </summary>
        Public Class _EmailSettingDataTable
            Inherits FendarenDataTable(Of _EmailSettingRow)

            Public Sub New()
                ' Eight String columns: address, Cc, five numbered line columns and a subject; the
                ' lines are separate columns, so a sixth line would need a new pair here and a new
                ' property on the row.
                MyBase.New("_EmailSetting", "EmailAddress", GetType(String), "EmailCc", GetType(String), "EmailLine1", GetType(String), "EmailLine2", GetType(String), "EmailLine3", GetType(String), "EmailLine4", GetType(String), "EmailLine5", GetType(String), "EmailSubject", GetType(String))
            End Sub

            Public Function New_EmailSettingRow() As _EmailSettingRow
                ' Returns a row that is not yet in Rows; the cast fails with InvalidCastException
                ' if NewRow builds a different row type.
                Return CType(NewRow(), _EmailSettingRow)
            End Function
        End Class

        Public Class _EmailSettingRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property EmailAddress As String
                Get
                    Return GetValue(Of String)("EmailAddress")
                End Get
                Set(ByVal value As String)
                    ' Stores through the DataRow indexer, so the new value goes into the row's
                    ' current version; a row that is in the table and Unchanged becomes Modified.
                    Me("EmailAddress") = value
                End Set
            End Property

            Public Property EmailCc As String
                Get
                    Return GetValue(Of String)("EmailCc")
                End Get
                Set(ByVal value As String)
                    Me("EmailCc") = value
                End Set
            End Property

            ''' <summary>
            ''' EmailLine1 through EmailLine5 follow one pattern, each bound to the column of the
            ''' same name; a misspelt string breaks only that one property, and only at run time.
            ''' </summary>
            Public Property EmailLine1 As String
                Get
                    Return GetValue(Of String)("EmailLine1")
                End Get
                Set(ByVal value As String)
                    Me("EmailLine1") = value
                End Set
            End Property

            Public Property EmailLine2 As String
                Get
                    Return GetValue(Of String)("EmailLine2")
                End Get
                Set(ByVal value As String)
                    Me("EmailLine2") = value
                End Set
            End Property

            Public Property EmailLine3 As String
                Get
                    Return GetValue(Of String)("EmailLine3")
                End Get
                Set(ByVal value As String)
                    Me("EmailLine3") = value
                End Set
            End Property

            Public Property EmailLine4 As String
                Get
                    Return GetValue(Of String)("EmailLine4")
                End Get
                Set(ByVal value As String)
                    Me("EmailLine4") = value
                End Set
            End Property

            Public Property EmailLine5 As String
                Get
                    Return GetValue(Of String)("EmailLine5")
                End Get
                Set(ByVal value As String)
                    Me("EmailLine5") = value
                End Set
            End Property

            Public Property EmailSubject As String
                Get
                    Return GetValue(Of String)("EmailSubject")
                End Get
                Set(ByVal value As String)
                    Me("EmailSubject") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
