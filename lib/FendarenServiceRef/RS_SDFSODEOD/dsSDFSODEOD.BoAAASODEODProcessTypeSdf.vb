' Stand-in for the BoAAASODEODProcessTypeSdf table of the typed dataset dsSDFSODEOD (RS_SDFSODEOD service reference).
Namespace RS_SDFSODEOD
    Partial Public Class dsSDFSODEOD

        ''' <summary>
        ''' Two String columns, ProcessDesc and SODEODFlag, are passed to the base as a name then
        ''' its type. The row properties below use the same names.
        ''' </summary>
        Public Class BoAAASODEODProcessTypeSdfDataTable
            Inherits FendarenDataTable(Of BoAAASODEODProcessTypeSdfRow)

            Public Sub New()
                MyBase.New("BoAAASODEODProcessTypeSdf", "ProcessDesc", GetType(String), "SODEODFlag", GetType(String))
            End Sub

            ''' <summary>
            ''' NewRow makes a detached row. Set its properties, then add it to Rows.
            ''' </summary>
            Public Function NewBoAAASODEODProcessTypeSdfRow() As BoAAASODEODProcessTypeSdfRow
                Return CType(NewRow(), BoAAASODEODProcessTypeSdfRow)
            End Function
        End Class

        Public Class BoAAASODEODProcessTypeSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' The getter uses GetValue(Of String) and the setter uses the name indexer. A renamed
            ''' column therefore breaks both at run time, not at compile time.
            ''' </summary>
            Public Property ProcessDesc As String
                Get
                    Return GetValue(Of String)("ProcessDesc")
                End Get
                Set(ByVal value As String)
                    Me("ProcessDesc") = value
                End Set
            End Property

            Public Property SODEODFlag As String
                Get
                    Return GetValue(Of String)("SODEODFlag")
                End Get
                Set(ByVal value As String)
                    Me("SODEODFlag") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
