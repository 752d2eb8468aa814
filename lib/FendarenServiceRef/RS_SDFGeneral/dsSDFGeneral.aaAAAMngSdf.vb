' Stand-in for the aaAAAMngSdf table of the typed dataset dsSDFGeneral (RS_SDFGeneral service reference).
Namespace RS_SDFGeneral
    Partial Public Class dsSDFGeneral

        Public Class aaAAAMngSdfDataTable
            Inherits FendarenDataTable(Of aaAAAMngSdfRow)

            Public Sub New()
                ' Four columns; StartRow is Int32, and ManagerName has no typed property, so
                ' ManagerName is read or written only by name through the row indexer.
                MyBase.New("aaAAAMngSdf", "Path", GetType(String), "qManagerCode", GetType(String), "StartRow", GetType(Int32), "ManagerName", GetType(String))
            End Sub

            Public Function NewaaAAAMngSdfRow() As aaAAAMngSdfRow
                ' The cast throws InvalidCastException if NewRow builds a row other than
                ' aaAAAMngSdfRow.
                Return CType(NewRow(), aaAAAMngSdfRow)
            End Function
        End Class

        Public Class aaAAAMngSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property Path As String
                Get
                    Return GetValue(Of String)("Path")
                End Get
                Set(ByVal value As String)
                    Me("Path") = value
                End Set
            End Property

            Public Property qManagerCode As String
                Get
                    Return GetValue(Of String)("qManagerCode")
                End Get
                Set(ByVal value As String)
                    Me("qManagerCode") = value
                End Set
            End Property

            Public Property StartRow As Integer
                Get
                    ' Integer is Int32 in VB, matching the type declared for StartRow in the
                    ' constructor.
                    Return GetValue(Of Integer)("StartRow")
                End Get
                Set(ByVal value As Integer)
                    Me("StartRow") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
