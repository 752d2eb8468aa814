' Stand-in for the _FoEqtFavBrokerPdf table of the typed dataset dsSDFEquity (RS_SDFEquity service reference).
Namespace RS_SDFEquity
    Partial Public Class dsSDFEquity

        ''' <summary>
        ''' Typed table for _FoEqtFavBrokerPdf, returned by GetFavBrokerByUserID and sent by
        ''' UpdateFavBroker. Each row holds a U_ID plus five broker slots stored as separate String
        ''' columns, Broker1 through Broker5, rather than as child rows.
        ''' </summary>
        Public Class _FoEqtFavBrokerPdfDataTable
            Inherits FendarenDataTable(Of _FoEqtFavBrokerPdfRow)

            Public Sub New()
                ' Every column is String. Adding a sixth broker slot would need a new name and
                ' type pair here and a matching property in the row class.
                MyBase.New("_FoEqtFavBrokerPdf", "Broker1", GetType(String), "Broker2", GetType(String), "Broker3", GetType(String), "Broker4", GetType(String), "Broker5", GetType(String), "U_ID", GetType(String))
            End Sub

            ''' <summary>
            ''' The factory name begins New_ because the table name itself begins with an
            ''' underscore. The CType cast requires the base to build _FoEqtFavBrokerPdfRow.
            ''' </summary>
            Public Function New_FoEqtFavBrokerPdfRow() As _FoEqtFavBrokerPdfRow
                Return CType(NewRow(), _FoEqtFavBrokerPdfRow)
            End Function
        End Class

        ''' <summary>
        ''' Each property reads with GetValue(Of String) and writes through the indexer under the
        ''' same literal column name.
        ''' </summary>
        Public Class _FoEqtFavBrokerPdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The constructor is Friend and takes a DataRowBuilder, so instances come from the
            ''' table's factory only.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Broker1 through Broker5 are independent columns. Nothing here keeps them ordered,
            ''' unique or filled from Broker1 upward.
            ''' </summary>
            Public Property Broker1 As String
                Get
                    Return GetValue(Of String)("Broker1")
                End Get
                Set(ByVal value As String)
                    Me("Broker1") = value
                End Set
            End Property

            Public Property Broker2 As String
                Get
                    Return GetValue(Of String)("Broker2")
                End Get
                Set(ByVal value As String)
                    Me("Broker2") = value
                End Set
            End Property

            Public Property Broker3 As String
                Get
                    Return GetValue(Of String)("Broker3")
                End Get
                Set(ByVal value As String)
                    Me("Broker3") = value
                End Set
            End Property

            Public Property Broker4 As String
                Get
                    Return GetValue(Of String)("Broker4")
                End Get
                Set(ByVal value As String)
                    Me("Broker4") = value
                End Set
            End Property

            Public Property Broker5 As String
                Get
                    Return GetValue(Of String)("Broker5")
                End Get
                Set(ByVal value As String)
                    Me("Broker5") = value
                End Set
            End Property

            Public Property U_ID As String
                Get
                    Return GetValue(Of String)("U_ID")
                End Get
                Set(ByVal value As String)
                    Me("U_ID") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
