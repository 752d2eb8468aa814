' Stand-in for the v_BoAAAPositionMstHst table of the typed dataset DsProGenBo (RS_CashService service reference).
Namespace RS_CashService
    Partial Public Class DsProGenBo

        ''' <summary>
        ''' Typed table returned by GetCashHoldingByFundGrpCode and GetCashHoldingByStockCode in
        ''' ICashService. Each of its 13 columns has a matching typed property on
        ''' v_BoAAAPositionMstHstRow.
        ''' </summary>
        Public Class v_BoAAAPositionMstHstDataTable
            Inherits FendarenDataTable(Of v_BoAAAPositionMstHstRow)

            Public Sub New()
                ' These column names must match, character for character, the strings the row
                ' properties pass to GetValue and to the indexer. The date columns use
                ' GetType(DateTime), which is the same type as VB's Date.
                MyBase.New("v_BoAAAPositionMstHst", "AccruedInterest", GetType(Decimal), "CostFC", GetType(Decimal), "CostSC", GetType(Decimal), "MaturityDate", GetType(DateTime), "ParcelID", GetType(String), "PurchaseDate", GetType(DateTime), "PurchaseYTM", GetType(Decimal), "qBankAccNo", GetType(String), "qCPCode", GetType(String), "qFundCode", GetType(String), "qMasterID", GetType(String), "qStockCode", GetType(String), "UnitFaceValue", GetType(Decimal))
            End Sub

            Public Function Newv_BoAAAPositionMstHstRow() As v_BoAAAPositionMstHstRow
                ' The cast throws InvalidCastException if the base table builds any row type other
                ' than v_BoAAAPositionMstHstRow.
                Return CType(NewRow(), v_BoAAAPositionMstHstRow)
            End Function
        End Class

        ''' <summary>
        ''' Every property follows one pattern: the getter calls GetValue(Of T) with the column
        ''' name, and the setter assigns through the row's default indexer with that same name.
        ''' </summary>
        Public Class v_BoAAAPositionMstHstRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend keeps rows from being constructed outside this assembly;
            ''' Newv_BoAAAPositionMstHstRow is the public factory.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Decimal, matching the GetType(Decimal) given for AccruedInterest in the table
            ''' constructor.
            ''' </summary>
            Public Property AccruedInterest As Decimal
                Get
                    Return GetValue(Of Decimal)("AccruedInterest")
                End Get
                Set(ByVal value As Decimal)
                    ' The column name is a string literal, so a misspelling here compiles and only
                    ' shows up when the setter runs.
                    Me("AccruedInterest") = value
                End Set
            End Property

            Public Property CostFC As Decimal
                Get
                    Return GetValue(Of Decimal)("CostFC")
                End Get
                Set(ByVal value As Decimal)
                    Me("CostFC") = value
                End Set
            End Property

            Public Property CostSC As Decimal
                Get
                    Return GetValue(Of Decimal)("CostSC")
                End Get
                Set(ByVal value As Decimal)
                    Me("CostSC") = value
                End Set
            End Property

            ''' <summary>
            ''' A Date property over a column declared as DateTime; in VB the two names denote one
            ''' type, so no conversion takes place.
            ''' </summary>
            Public Property MaturityDate As Date
                Get
                    Return GetValue(Of Date)("MaturityDate")
                End Get
                Set(ByVal value As Date)
                    Me("MaturityDate") = value
                End Set
            End Property

            ''' <summary>
            ''' String columns are read with GetValue(Of String); what comes back for a null column
            ''' is decided by FendarenDataRow.
            ''' </summary>
            Public Property ParcelID As String
                Get
                    Return GetValue(Of String)("ParcelID")
                End Get
                Set(ByVal value As String)
                    Me("ParcelID") = value
                End Set
            End Property

            Public Property PurchaseDate As Date
                Get
                    Return GetValue(Of Date)("PurchaseDate")
                End Get
                Set(ByVal value As Date)
                    Me("PurchaseDate") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal here, but the PurchaseYTM parameter of
            ''' ICashService.executeQuickCashAdjustment is Double. Passing this value converts it
            ''' implicitly and may lose precision.
            ''' </summary>
            Public Property PurchaseYTM As Decimal
                Get
                    Return GetValue(Of Decimal)("PurchaseYTM")
                End Get
                Set(ByVal value As Decimal)
                    Me("PurchaseYTM") = value
                End Set
            End Property

            Public Property qBankAccNo As String
                Get
                    Return GetValue(Of String)("qBankAccNo")
                End Get
                Set(ByVal value As String)
                    Me("qBankAccNo") = value
                End Set
            End Property

            Public Property qCPCode As String
                Get
                    Return GetValue(Of String)("qCPCode")
                End Get
                Set(ByVal value As String)
                    Me("qCPCode") = value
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

            ''' <summary>
            ''' String, the same type as the qMasterID parameters of executeQuickCashAdjustment and
            ''' GetPositionTrnByqTrnCodeqMasterID, so it can be passed without conversion.
            ''' </summary>
            Public Property qMasterID As String
                Get
                    Return GetValue(Of String)("qMasterID")
                End Get
                Set(ByVal value As String)
                    Me("qMasterID") = value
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
            ''' UnitFaceValue is the 13th column here but the 11th in the
            ''' spGetMissOutMaturedCshHoldingToGenerateMaturity table, where CshMstAccruedValuation
            ''' and others shift the positions. Rows copied between the two tables must be matched
            ''' by column name, not by ordinal.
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
