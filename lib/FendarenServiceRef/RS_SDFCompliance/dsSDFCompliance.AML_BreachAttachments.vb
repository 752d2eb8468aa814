' Stand-in for the AML_BreachAttachments table of the typed dataset dsSDFCompliance (RS_SDFCompliance service reference).
Namespace RS_SDFCompliance
    Partial Public Class dsSDFCompliance

        ''' <summary>
        ''' Typed table for files tied to breach actions; unlike the breach-action table, it
        ''' declares a key and offers a lookup on it.
        ''' </summary>
        Public Class AML_BreachAttachmentsDataTable
            Inherits FendarenDataTable(Of AML_BreachAttachmentsRow)

            Public Sub New()
                MyBase.New("AML_BreachAttachments", "qActionId", GetType(Int32), "FileName", GetType(String), "FileData", GetType(Byte()), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String))
                ' Declares qActionId and FileName, in that order, as a composite key, so the pair
                ' rather than either column alone identifies a row; one action id can appear with
                ' several file names.
                SetPrimaryKey("qActionId", "FileName")
            End Sub

            Public Function NewAML_BreachAttachmentsRow() As AML_BreachAttachmentsRow
                Return CType(NewRow(), AML_BreachAttachmentsRow)
            End Function

            ''' <summary>
            ''' Passes the two values in the key order set in the constructor; swapping them would
            ''' compare the id against FileName and the name against qActionId.
            ''' </summary>
            Public Function FindByqActionIdFileName(ByVal qActionId As Integer, ByVal FileName As String) As AML_BreachAttachmentsRow
                Return FindRow(qActionId, FileName)
            End Function
        End Class

        Public Class AML_BreachAttachmentsRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Spelled qActionId here, with a lower-case d, while the breach-action table uses
            ''' qActionID; code that moves ids between the two must use each table's own literal.
            ''' </summary>
            Public Property qActionId As Integer
                Get
                    Return GetValue(Of Integer)("qActionId")
                End Get
                Set(ByVal value As Integer)
                    Me("qActionId") = value
                End Set
            End Property

            Public Property FileName As String
                Get
                    Return GetValue(Of String)("FileName")
                End Get
                Set(ByVal value As String)
                    Me("FileName") = value
                End Set
            End Property

            ''' <summary>
            ''' Byte() column, so the whole file content is held in the row itself rather than
            ''' referenced by path.
            ''' </summary>
            Public Property FileData As Byte()
                Get
                    Return GetValue(Of Byte())("FileData")
                End Get
                Set(ByVal value As Byte())
                    Me("FileData") = value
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

            Public Property KeyInBy As String
                Get
                    Return GetValue(Of String)("KeyInBy")
                End Get
                Set(ByVal value As String)
                    Me("KeyInBy") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
