' Stand-in for the pBoAAASODEODAdHocSdf table of the typed dataset dsSDFSODEOD (RS_SDFSODEOD service reference).
Namespace RS_SDFSODEOD
    Partial Public Class dsSDFSODEOD

        ''' <summary>
        ''' Four columns: qProcessTypeID, qScriptID and ScriptDesc are String, and Sequence is
        ''' Int32. SaveSODEODAdHocSdf sends this table to the service together with a ProcessTypeID.
        ''' </summary>
        Public Class pBoAAASODEODAdHocSdfDataTable
            Inherits FendarenDataTable(Of pBoAAASODEODAdHocSdfRow)

            Public Sub New()
                MyBase.New("pBoAAASODEODAdHocSdf", "qProcessTypeID", GetType(String), "qScriptID", GetType(String), "ScriptDesc", GetType(String), "Sequence", GetType(Int32))
            End Sub

            ''' <summary>
            ''' Set the detached row's properties and add it to Rows before passing the table to
            ''' SaveSODEODAdHocSdf, or it is not part of what gets sent.
            ''' </summary>
            Public Function NewpBoAAASODEODAdHocSdfRow() As pBoAAASODEODAdHocSdfRow
                Return CType(NewRow(), pBoAAASODEODAdHocSdfRow)
            End Function
        End Class

        Public Class pBoAAASODEODAdHocSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' qProcessTypeID is stored on every row and is also the separate ProcessTypeID
            ''' argument of SaveSODEODAdHocSdf. Nothing here keeps the two equal.
            ''' </summary>
            Public Property qProcessTypeID As String
                Get
                    Return GetValue(Of String)("qProcessTypeID")
                End Get
                Set(ByVal value As String)
                    Me("qProcessTypeID") = value
                End Set
            End Property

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
            ''' Sequence is an Integer, so ordering by it is numeric (2 before 10).
            ''' </summary>
            Public Property Sequence As Integer
                Get
                    Return GetValue(Of Integer)("Sequence")
                End Get
                Set(ByVal value As Integer)
                    Me("Sequence") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
