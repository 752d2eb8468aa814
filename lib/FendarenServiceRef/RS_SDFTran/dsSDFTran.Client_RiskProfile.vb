' Stand-in for the Client_RiskProfile table of the typed dataset dsSDFTran (RS_SDFTran service reference).
Namespace RS_SDFTran
    Partial Public Class dsSDFTran

        ''' <summary>
        ''' Six-column table with an Add method, so rows made by the New method can be put into Rows
        ''' through it.
        ''' </summary>
        Public Class Client_RiskProfileDataTable
            Inherits FendarenDataTable(Of Client_RiskProfileRow)

            Public Sub New()
                ' Thirteen arguments: the table name and six name/type pairs, each matched by
                ' string to one row property.
                MyBase.New("Client_RiskProfile", "Principal", GetType(String), "qQuestionId", GetType(String), "qSelectionId", GetType(Int32), "Score", GetType(Decimal), "AnswerValue", GetType(String), "LastKeyInDate", GetType(DateTime))
            End Sub

            Public Function NewClient_RiskProfileRow() As Client_RiskProfileRow
                Return CType(NewRow(), Client_RiskProfileRow)
            End Function

            Public Sub AddClient_RiskProfileRow(ByVal row As Client_RiskProfileRow)
                ' Rows.Add throws ArgumentException if the row is already in this or another
                ' table, and fails if the row breaks a constraint on the table. A row that goes in
                ' stays Added until AcceptChanges.
                Rows.Add(row)
            End Sub
        End Class

        Public Class Client_RiskProfileRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property AnswerValue As String
                Get
                    Return GetValue(Of String)("AnswerValue")
                End Get
                Set(ByVal value As String)
                    Me("AnswerValue") = value
                End Set
            End Property

            ''' <summary>
            ''' Assigning Nothing stores Date.MinValue, 1 January of year 1, not a null.
            ''' </summary>
            Public Property LastKeyInDate As Date
                Get
                    Return GetValue(Of Date)("LastKeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("LastKeyInDate") = value
                End Set
            End Property

            Public Property Principal As String
                Get
                    Return GetValue(Of String)("Principal")
                End Get
                Set(ByVal value As String)
                    Me("Principal") = value
                End Set
            End Property

            ''' <summary>
            ''' Score is Decimal, matching the Score column of RiskProfileQuestion_Selection, so a
            ''' copied score such as 2.5 keeps its exact value.
            ''' </summary>
            Public Property Score As Decimal
                Get
                    Return GetValue(Of Decimal)("Score")
                End Get
                Set(ByVal value As Decimal)
                    Me("Score") = value
                End Set
            End Property

            Public Property qQuestionId As String
                Get
                    Return GetValue(Of String)("qQuestionId")
                End Get
                Set(ByVal value As String)
                    Me("qQuestionId") = value
                End Set
            End Property

            ''' <summary>
            ''' qSelectionId is Int32 here but String in RiskProfileQuestion_Selection. Matching a
            ''' stored 3 against a selection row needs a conversion, e.g. comparing CStr(3) with
            ''' "3".
            ''' </summary>
            Public Property qSelectionId As Integer
                Get
                    Return GetValue(Of Integer)("qSelectionId")
                End Get
                Set(ByVal value As Integer)
                    Me("qSelectionId") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
