' Stand-in for the FoEqtBatchTrn table of the typed dataset DsProEqtFo (RS_RadarStock service reference).
Namespace RS_RadarStock
    Partial Public Class DsProEqtFo

        ''' <summary>
        ''' Typed table whose rows are FoEqtBatchTrnRow; all of its columns have typed properties.
        ''' </summary>
        Public Class FoEqtBatchTrnDataTable
            Inherits FendarenDataTable(Of FoEqtBatchTrnRow)

            Public Sub New()
                ' Seven columns: four Decimal (GrossProceed, NetProceed, Price, UnitFaceValue) and
                ' three string codes. Each one has a typed property below.
                MyBase.New("FoEqtBatchTrn", "GrossProceed", GetType(Decimal), "NetProceed", GetType(Decimal), "Price", GetType(Decimal), "qFundCode", GetType(String), "qStockCode", GetType(String), "qTranCode", GetType(String), "UnitFaceValue", GetType(Decimal))
            End Sub

            ''' <summary>
            ''' Returns a detached row with these seven columns. Adding it to Rows is left to the
            ''' caller.
            ''' </summary>
            Public Function NewFoEqtBatchTrnRow() As FoEqtBatchTrnRow
                Return CType(NewRow(), FoEqtBatchTrnRow)
            End Function
        End Class

        Public Class FoEqtBatchTrnRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' GrossProceed and NetProceed are independent columns. The row computes neither one
            ''' from the other or from Price, so each keeps only what was assigned to it.
            ''' </summary>
            Public Property GrossProceed As Decimal
                Get
                    Return GetValue(Of Decimal)("GrossProceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("GrossProceed") = value
                End Set
            End Property

            Public Property NetProceed As Decimal
                Get
                    Return GetValue(Of Decimal)("NetProceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("NetProceed") = value
                End Set
            End Property

            Public Property Price As Decimal
                Get
                    Return GetValue(Of Decimal)("Price")
                End Get
                Set(ByVal value As Decimal)
                    Me("Price") = value
                End Set
            End Property

            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
                End Set
            End Property

            Public Property qStockCode As String
                Get
                    Return GetValue(Of String)("qStockCode")
                End Get
                Set(ByVal value As String)
                    Me("qStockCode") = value
                End Set
            End Property

            ''' <summary>
            ''' The column is named qTranCode here, unlike qTrnCode in FoBndPositionTrn_Instruction.
            ''' Lookups by name must use this exact spelling.
            ''' </summary>
            Public Property qTranCode As String
                Get
                    Return GetValue(Of String)("qTranCode")
                End Get
                Set(ByVal value As String)
                    Me("qTranCode") = value
                End Set
            End Property

            ''' <summary>
            ''' UnitFaceValue is Decimal here but Double in BoAAAPositionMstHstSelectByStockView.
            ''' Moving values between those tables crosses that type boundary.
            ''' </summary>
            Public Property UnitFaceValue As Decimal
                Get
                    Return GetValue(Of Decimal)("UnitFaceValue")
                End Get
                Set(ByVal value As Decimal)
                    Me("UnitFaceValue") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
