' Stand-in for the BoAAAACFundPoolAssigned table of the typed dataset DsProGenAc (RS_AssetClassPricingService service reference).
Namespace RS_AssetClassPricingService
    Partial Public Class DsProGenAc

        ''' <summary>
        ''' Typed table with 13 columns. AssignFundToPool sends one to the service, and
        ''' GetPoolDetails and GetPoolID return one.
        ''' </summary>
        Public Class BoAAAACFundPoolAssignedDataTable
            Inherits FendarenDataTable(Of BoAAAACFundPoolAssignedRow)

            Public Sub New()
                ' Arguments are the table name, then 13 name and type pairs: 27 in all. The row
                ' properties read and write by these exact names, and each GetValue type parameter
                ' matches the type given here: Decimal for the fee and charge columns, Date for
                ' KeyInDate.
                MyBase.New("BoAAAACFundPoolAssigned", "qPoolID", GetType(String), "PoolIDName", GetType(String), "Pools", GetType(String), "qFundCode", GetType(String), "Description", GetType(String), "AuditorFeeAmt", GetType(Decimal), "CustodianFeeAmt", GetType(Decimal), "BrokerageFeeAmt", GetType(Decimal), "OtherCharges1", GetType(Decimal), "OtherCharges2", GetType(Decimal), "OtherCharges3", GetType(Decimal), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String))
                ' Key columns are qPoolID and qFundCode together, so ('P1', 'F1') and ('P1', 'F2')
                ' are distinct key values, while a second ('P1', 'F1') repeats one. MyBase.New
                ' runs first, as VB requires, so both columns exist before they are named here.
                SetPrimaryKey("qPoolID", "qFundCode")
            End Sub

            Public Function NewBoAAAACFundPoolAssignedRow() As BoAAAACFundPoolAssignedRow
                ' The cast holds only while FendarenDataTable builds BoAAAACFundPoolAssignedRow
                ' instances; any other row type makes CType throw InvalidCastException.
                Return CType(NewRow(), BoAAAACFundPoolAssignedRow)
            End Function
        End Class

        Public Class BoAAAACFundPoolAssignedRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend limits direct construction to this assembly; other callers use
            ''' NewBoAAAACFundPoolAssignedRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' First key column; setting it on a row changes that row's key value.
            ''' </summary>
            Public Property qPoolID As String
                Get
                    Return GetValue(Of String)("qPoolID")
                End Get
                Set(ByVal value As String)
                    Me("qPoolID") = value
                End Set
            End Property

            Public Property PoolIDName As String
                Get
                    Return GetValue(Of String)("PoolIDName")
                End Get
                Set(ByVal value As String)
                    Me("PoolIDName") = value
                End Set
            End Property

            ''' <summary>
            ''' Pools is a String column, separate from the Double Pool1 to Pool10 columns of
            ''' BoAAAACFundStrategy.
            ''' </summary>
            Public Property Pools As String
                Get
                    Return GetValue(Of String)("Pools")
                End Get
                Set(ByVal value As String)
                    Me("Pools") = value
                End Set
            End Property

            ''' <summary>
            ''' Second key column, paired with qPoolID.
            ''' </summary>
            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
                End Set
            End Property

            Public Property Description As String
                Get
                    Return GetValue(Of String)("Description")
                End Get
                Set(ByVal value As String)
                    Me("Description") = value
                End Set
            End Property

            ''' <summary>
            ''' The five amount columns from AuditorFeeAmt to OtherCharges3 are all Decimal, so
            ''' their getters call GetValue(Of Decimal).
            ''' </summary>
            Public Property AuditorFeeAmt As Decimal
                Get
                    Return GetValue(Of Decimal)("AuditorFeeAmt")
                End Get
                Set(ByVal value As Decimal)
                    Me("AuditorFeeAmt") = value
                End Set
            End Property

            Public Property CustodianFeeAmt As Decimal
                Get
                    Return GetValue(Of Decimal)("CustodianFeeAmt")
                End Get
                Set(ByVal value As Decimal)
                    Me("CustodianFeeAmt") = value
                End Set
            End Property

            Public Property BrokerageFeeAmt As Decimal
                Get
                    Return GetValue(Of Decimal)("BrokerageFeeAmt")
                End Get
                Set(ByVal value As Decimal)
                    Me("BrokerageFeeAmt") = value
                End Set
            End Property

            Public Property OtherCharges1 As Decimal
                Get
                    Return GetValue(Of Decimal)("OtherCharges1")
                End Get
                Set(ByVal value As Decimal)
                    Me("OtherCharges1") = value
                End Set
            End Property

            Public Property OtherCharges2 As Decimal
                Get
                    Return GetValue(Of Decimal)("OtherCharges2")
                End Get
                Set(ByVal value As Decimal)
                    Me("OtherCharges2") = value
                End Set
            End Property

            Public Property OtherCharges3 As Decimal
                Get
                    Return GetValue(Of Decimal)("OtherCharges3")
                End Get
                Set(ByVal value As Decimal)
                    Me("OtherCharges3") = value
                End Set
            End Property

            ''' <summary>
            ''' Declared GetType(DateTime) in the constructor, which is the same type as VB Date.
            ''' </summary>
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
