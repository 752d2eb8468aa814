' Stand-in for the BoAAASODEODSdf table of the typed dataset dsSDFSODEOD (RS_SDFSODEOD service reference).
Namespace RS_SDFSODEOD
    Partial Public Class dsSDFSODEOD

        ''' <summary>
        ''' Nine columns: KeyInDate is DateTime and the other eight are String, including Sequence1,
        ''' Sequence2 and SequenceNo. Sequence values therefore sort as text, so "10" comes before
        ''' "9" unless parsed.
        ''' </summary>
        Public Class BoAAASODEODSdfDataTable
            Inherits FendarenDataTable(Of BoAAASODEODSdfRow)

            Public Sub New()
                MyBase.New("BoAAASODEODSdf", "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "qScriptID", GetType(String), "ScriptDesc", GetType(String), "Sequence1", GetType(String), "Sequence2", GetType(String), "Col_Completed", GetType(String), "RootScriptID", GetType(String), "SequenceNo", GetType(String))
            End Sub

            ''' <summary>
            ''' Returns a detached row, which is not in Rows until added.
            ''' </summary>
            Public Function NewBoAAASODEODSdfRow() As BoAAASODEODSdfRow
                Return CType(NewRow(), BoAAASODEODSdfRow)
            End Function
        End Class

        ''' <summary>
        ''' Typed properties cover six of the nine columns. Col_Completed, RootScriptID and
        ''' SequenceNo are reached only through the name indexer, as in row("RootScriptID").
        ''' </summary>
        Public Class BoAAASODEODSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property KeyInBy As String
                Get
                    Return GetValue(Of String)("KeyInBy")
                End Get
                Set(ByVal value As String)
                    Me("KeyInBy") = value
                End Set
            End Property

            ''' <summary>
            ''' A Date property over a DateTime column, so the stored value needs no conversion
            ''' either way.
            ''' </summary>
            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            ''' <summary>
            ''' The property and the column must keep the exact name qScriptID for the string
            ''' lookups in both accessors to succeed.
            ''' </summary>
            Public Property qScriptID As String
                Get
                    Return GetValue(Of String)("qScriptID")
                End Get
                Set(ByVal value As String)
                    Me("qScriptID") = value
                End Set
            End Property

            Public Property ScriptDesc As String
                Get
                    Return GetValue(Of String)("ScriptDesc")
                End Get
                Set(ByVal value As String)
                    Me("ScriptDesc") = value
                End Set
            End Property

            ''' <summary>
            ''' Sequence1 and Sequence2 are Strings, unlike the Integer Sequence of
            ''' pBoAAASODEODAdHocSdfRow.
            ''' </summary>
            Public Property Sequence1 As String
                Get
                    Return GetValue(Of String)("Sequence1")
                End Get
                Set(ByVal value As String)
                    Me("Sequence1") = value
                End Set
            End Property

            Public Property Sequence2 As String
                Get
                    Return GetValue(Of String)("Sequence2")
                End Get
                Set(ByVal value As String)
                    Me("Sequence2") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
