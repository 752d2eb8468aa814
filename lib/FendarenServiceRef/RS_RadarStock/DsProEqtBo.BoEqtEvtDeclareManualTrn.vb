' Stand-in for the BoEqtEvtDeclareManualTrn table of the typed dataset DsProEqtBo (RS_RadarStock service reference).
Namespace RS_RadarStock
    Partial Public Class DsProEqtBo

        ''' <summary>
        ''' Typed table whose rows are BoEqtEvtDeclareManualTrnRow; the row class reads and writes
        ''' its columns by literal name.
        ''' </summary>
        Public Class BoEqtEvtDeclareManualTrnDataTable
            Inherits FendarenDataTable(Of BoEqtEvtDeclareManualTrnRow)

            Public Sub New()
                ' Nine columns; ManualFlag, UploadDate and qEvtID have no typed property on the
                ' row. GetType(DateTime) is the same type as VB's Date, which is why the row's
                ' Date properties match these columns.
                MyBase.New("BoEqtEvtDeclareManualTrn", "Description", GetType(String), "ExDate", GetType(DateTime), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "PayDate", GetType(DateTime), "qStockCode", GetType(String), "ManualFlag", GetType(String), "UploadDate", GetType(DateTime), "qEvtID", GetType(String))
            End Sub

            ''' <summary>
            ''' Gives back a row carrying this schema that is not yet part of Rows. The CType
            ''' succeeds only when NewRow actually yields the typed row class.
            ''' </summary>
            Public Function NewBoEqtEvtDeclareManualTrnRow() As BoEqtEvtDeclareManualTrnRow
                Return CType(NewRow(), BoEqtEvtDeclareManualTrnRow)
            End Function
        End Class

        Public Class BoEqtEvtDeclareManualTrnRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property Description As String
                Get
                    Return GetValue(Of String)("Description")
                End Get
                Set(ByVal value As String)
                    Me("Description") = value
                End Set
            End Property

            ''' <summary>
            ''' ExDate, KeyInDate and PayDate are Date value types, so they never pass Nothing to
            ''' the column. In VB, assigning Nothing to a Date gives DateTime.MinValue, and that is
            ''' the value the setter stores.
            ''' </summary>
            Public Property ExDate As Date
                Get
                    Return GetValue(Of Date)("ExDate")
                End Get
                Set(ByVal value As Date)
                    Me("ExDate") = value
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

            Public Property PayDate As Date
                Get
                    Return GetValue(Of Date)("PayDate")
                End Get
                Set(ByVal value As Date)
                    Me("PayDate") = value
                End Set
            End Property

            ''' <summary>
            ''' qStockCode uses the same literal column name as the DsProEqtFo tables, so values can
            ''' be copied between them by name without any mapping.
            ''' </summary>
            Public Property qStockCode As String
                Get
                    Return GetValue(Of String)("qStockCode")
                End Get
                Set(ByVal value As String)
                    Me("qStockCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
