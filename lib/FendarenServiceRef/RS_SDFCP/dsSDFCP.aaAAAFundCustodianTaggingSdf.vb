' Stand-in for the aaAAAFundCustodianTaggingSdf table of the typed dataset dsSDFCP (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class dsSDFCP

        ''' <summary>
        ''' Typed table that pairs a fund and product type with a "For" and a "Loc" custodian number
        ''' and waiver flag. It declares no primary key, so duplicate fund and product rows are not
        ''' rejected by this code.
        ''' </summary>
        Public Class aaAAAFundCustodianTaggingSdfDataTable
            Inherits FendarenDataTable(Of aaAAAFundCustodianTaggingSdfRow)

            Public Sub New()
                ' Column name and type pairs follow the table name. Both waiver flags are Int32
                ' rather than Boolean, so any integer can be stored, not only 0 and 1. The names
                ' here must match the property keys exactly.
                MyBase.New("aaAAAFundCustodianTaggingSdf", "ForCustodianNo", GetType(String), "ForWaiverFlag", GetType(Int32), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "LocCustodianNo", GetType(String), "LocWaiverFlag", GetType(Int32), "qFundCode", GetType(String), "qProductType", GetType(String))
            End Sub

            ''' <summary>
            ''' Casts the base table's new row to the typed row. The cast holds only while the base
            ''' builds aaAAAFundCustodianTaggingSdfRow. The row is not added to the table here.
            ''' </summary>
            Public Function NewaaAAAFundCustodianTaggingSdfRow() As aaAAAFundCustodianTaggingSdfRow
                Return CType(NewRow(), aaAAAFundCustodianTaggingSdfRow)
            End Function
        End Class

        ''' <summary>
        ''' Typed row: each property maps one column by name, reading via GetValue(Of T) and writing
        ''' via the indexer.
        ''' </summary>
        Public Class aaAAAFundCustodianTaggingSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend constructor; code outside the assembly gets rows from
            ''' NewaaAAAFundCustodianTaggingSdfRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property ForCustodianNo As String
                Get
                    Return GetValue(Of String)("ForCustodianNo")
                End Get
                Set(ByVal value As String)
                    Me("ForCustodianNo") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer flag for the "For" side. It is written as given with no range check, so for
            ''' example 2 is stored just as 1 would be.
            ''' </summary>
            Public Property ForWaiverFlag As Integer
                Get
                    Return GetValue(Of Integer)("ForWaiverFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("ForWaiverFlag") = value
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
            ''' LocCustodianNo is String like ForCustodianNo, so custodian numbers are compared as
            ''' text, not as numbers.
            ''' </summary>
            Public Property LocCustodianNo As String
                Get
                    Return GetValue(Of String)("LocCustodianNo")
                End Get
                Set(ByVal value As String)
                    Me("LocCustodianNo") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer flag for the "Loc" side, the counterpart of ForWaiverFlag. It has no range
            ''' check on set.
            ''' </summary>
            Public Property LocWaiverFlag As Integer
                Get
                    Return GetValue(Of Integer)("LocWaiverFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("LocWaiverFlag") = value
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

            Public Property qProductType As String
                Get
                    Return GetValue(Of String)("qProductType")
                End Get
                Set(ByVal value As String)
                    Me("qProductType") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
