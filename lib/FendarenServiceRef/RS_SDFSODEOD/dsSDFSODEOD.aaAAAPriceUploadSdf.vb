' Stand-in for the aaAAAPriceUploadSdf table of the typed dataset dsSDFSODEOD (RS_SDFSODEOD service reference).
Namespace RS_SDFSODEOD
    Partial Public Class dsSDFSODEOD

        ''' <summary>
        ''' Ten columns: Cycle, Inactive, Process, Sequence and UseFlag are Int32; KeyInDate is
        ''' DateTime; KeyInBy, LastUploadDate, Path and qFunctionName are String. Each property
        ''' below has the matching Integer, Date or String type.
        ''' </summary>
        Public Class aaAAAPriceUploadSdfDataTable
            Inherits FendarenDataTable(Of aaAAAPriceUploadSdfRow)

            Public Sub New()
                MyBase.New("aaAAAPriceUploadSdf", "Cycle", GetType(Int32), "Inactive", GetType(Int32), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "LastUploadDate", GetType(String), "Path", GetType(String), "Process", GetType(Int32), "qFunctionName", GetType(String), "Sequence", GetType(Int32), "UseFlag", GetType(Int32))
            End Sub

            ''' <summary>
            ''' NewRow returns a detached row that must be added to Rows. The CType cast throws
            ''' InvalidCastException if the base yields another row type.
            ''' </summary>
            Public Function NewaaAAAPriceUploadSdfRow() As aaAAAPriceUploadSdfRow
                Return CType(NewRow(), aaAAAPriceUploadSdfRow)
            End Function
        End Class

        Public Class aaAAAPriceUploadSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' An Integer property over an Int32 column, so an assigned value is stored as is.
            ''' Cycle is also one of the lookup arguments of GetPriceUploadByPks.
            ''' </summary>
            Public Property Cycle As Integer
                Get
                    Return GetValue(Of Integer)("Cycle")
                End Get
                Set(ByVal value As Integer)
                    Me("Cycle") = value
                End Set
            End Property

            ''' <summary>
            ''' Inactive is a plain Integer. No range is enforced here, so any Integer value is
            ''' stored.
            ''' </summary>
            Public Property Inactive As Integer
                Get
                    Return GetValue(Of Integer)("Inactive")
                End Get
                Set(ByVal value As Integer)
                    Me("Inactive") = value
                End Set
            End Property

            Public Property KeyInBy As String
                Get
                    Return GetValue(Of String)("KeyInBy")
                End Get
                Set(ByVal value As String)
                    Me("KeyInBy") = value
                End Set
            End Property

            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            ''' <summary>
            ''' LastUploadDate is a String column, unlike KeyInDate, so this property returns the
            ''' stored text and does no date parsing or formatting.
            ''' </summary>
            Public Property LastUploadDate As String
                Get
                    Return GetValue(Of String)("LastUploadDate")
                End Get
                Set(ByVal value As String)
                    Me("LastUploadDate") = value
                End Set
            End Property

            ''' <summary>
            ''' Path holds text only. Nothing here checks that it names an existing location.
            ''' </summary>
            Public Property Path As String
                Get
                    Return GetValue(Of String)("Path")
                End Get
                Set(ByVal value As String)
                    Me("Path") = value
                End Set
            End Property

            Public Property Process As Integer
                Get
                    Return GetValue(Of Integer)("Process")
                End Get
                Set(ByVal value As Integer)
                    Me("Process") = value
                End Set
            End Property

            Public Property qFunctionName As String
                Get
                    Return GetValue(Of String)("qFunctionName")
                End Get
                Set(ByVal value As String)
                    Me("qFunctionName") = value
                End Set
            End Property

            ''' <summary>
            ''' Sequence is Int32 here, so it sorts numerically (9 before 10), unlike the String
            ''' sequence columns of BoAAASODEODSdf.
            ''' </summary>
            Public Property Sequence As Integer
                Get
                    Return GetValue(Of Integer)("Sequence")
                End Get
                Set(ByVal value As Integer)
                    Me("Sequence") = value
                End Set
            End Property

            ''' <summary>
            ''' Because the property is typed Integer, no value of another type can reach the Int32
            ''' column through this setter.
            ''' </summary>
            Public Property UseFlag As Integer
                Get
                    Return GetValue(Of Integer)("UseFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("UseFlag") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
