' Stand-in for the aaEqtBonusFreezeUnitTrn table of the typed dataset DsProEqtBo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProEqtBo

        ''' <summary>
        ''' Table with nine columns: four q-prefixed String columns plus KeyInBy, one Decimal
        ''' (FreezeUnit) and three DateTime columns, each named in the base constructor call just
        ''' before its type.
        ''' </summary>
        Public Class aaEqtBonusFreezeUnitTrnDataTable
            Inherits FendarenDataTable(Of aaEqtBonusFreezeUnitTrnRow)

            Public Sub New()
                ' The row properties look columns up by these exact strings, so renaming one here
                ' means renaming it in the matching Get and Set too; KeyinDate uses a lowercase
                ' "in" while KeyInBy uses "In".
                MyBase.New("aaEqtBonusFreezeUnitTrn", "FreezeDate", GetType(DateTime), "FreezeUnit", GetType(Decimal), "KeyInBy", GetType(String), "KeyinDate", GetType(DateTime), "MaturityDate", GetType(DateTime), "qFreezeID", GetType(String), "qFundCode", GetType(String), "qMasterID", GetType(String), "qStockCode", GetType(String))
            End Sub

            ''' <summary>
            ''' CType throws InvalidCastException if NewRow ever yields another row type, so this
            ''' table's row creation and this cast must agree.
            ''' </summary>
            Public Function NewaaEqtBonusFreezeUnitTrnRow() As aaEqtBonusFreezeUnitTrnRow
                Return CType(NewRow(), aaEqtBonusFreezeUnitTrnRow)
            End Function
        End Class

        Public Class aaEqtBonusFreezeUnitTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend, so code outside this assembly cannot build rows directly and gets them from
            ''' the table, for instance through NewaaEqtBonusFreezeUnitTrnRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Date is the VB name for DateTime, matching the column type; the setter parameter is
            ''' a value type, so assigning Nothing writes 1/1/0001 00:00 rather than an empty cell.
            ''' </summary>
            Public Property FreezeDate As Date
                Get
                    Return GetValue(Of Date)("FreezeDate")
                End Get
                Set(ByVal value As Date)
                    Me("FreezeDate") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal keeps fractional units exactly, so 0.1 stays 0.1; assigning Nothing writes
            ''' 0.
            ''' </summary>
            Public Property FreezeUnit As Decimal
                Get
                    Return GetValue(Of Decimal)("FreezeUnit")
                End Get
                Set(ByVal value As Decimal)
                    Me("FreezeUnit") = value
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

            Public Property KeyinDate As Date
                Get
                    Return GetValue(Of Date)("KeyinDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyinDate") = value
                End Set
            End Property

            ''' <summary>
            ''' Written independently of FreezeDate and KeyinDate; nothing here checks their order,
            ''' so any combination is stored as given.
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
            ''' Like the other q-prefixed columns, the value is written verbatim, with no trimming,
            ''' length check or uniqueness check across rows.
            ''' </summary>
            Public Property qFreezeID As String
                Get
                    Return GetValue(Of String)("qFreezeID")
                End Get
                Set(ByVal value As String)
                    Me("qFreezeID") = value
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
        End Class

    End Class
End Namespace
