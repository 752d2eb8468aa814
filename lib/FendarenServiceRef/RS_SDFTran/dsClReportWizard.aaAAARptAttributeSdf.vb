' Stand-in for the aaAAARptAttributeSdf table of the typed dataset dsClReportWizard (RS_SDFTran service reference).
Namespace RS_SDFTran
    Partial Public Class dsClReportWizard

        Public Class aaAAARptAttributeSdfDataTable
            Inherits FendarenDataTable(Of aaAAARptAttributeSdfRow)

            Public Sub New()
                ' Each argument after the table name pairs a column name with its type, giving
                ' seven columns here. KeyInDate is the only one that is not text; it is typed
                ' DateTime, which the row's Date property matches, because Date is the Visual
                ' Basic name for DateTime.
                MyBase.New("aaAAARptAttributeSdf", "qRptAttGrp", GetType(String), "qStockCode", GetType(String), "qFundCode", GetType(String), "Attribute", GetType(String), "Value", GetType(String), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String))
            End Sub

            Public Function NewaaAAARptAttributeSdfRow() As aaAAARptAttributeSdfRow
                ' NewRow builds the row through the table, and CType throws InvalidCastException
                ' if the result is not an aaAAARptAttributeSdfRow. The row comes back detached
                ' from the table and joins it only after Rows.Add.
                Return CType(NewRow(), aaAAARptAttributeSdfRow)
            End Function
        End Class

        Public Class aaAAARptAttributeSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' This constructor is Friend and needs a DataRowBuilder, which the table's own row
            ''' creation supplies. Callers therefore get rows from NewaaAAARptAttributeSdfRow rather
            ''' than calling New.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property Attribute As String
                Get
                    Return GetValue(Of String)("Attribute")
                End Get
                Set(ByVal value As String)
                    ' Writes go through the DataRow indexer by column name. On a row already added
                    ' to the table, this raises the table's column-change events and moves an
                    ' Unchanged row to Modified.
                    Me("Attribute") = value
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
                    ' Date is a value type, so assigning Nothing here stores DateTime.MinValue in
                    ' the column rather than clearing it.
                    Me("KeyInDate") = value
                End Set
            End Property

            Public Property Value As String
                Get
                    Return GetValue(Of String)("Value")
                End Get
                Set(ByVal value As String)
                    ' Visual Basic names are case-insensitive, so value here is the setter's
                    ' parameter, not this Value property. The quoted column key is a string and is
                    ' not affected.
                    Me("Value") = value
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

            Public Property qRptAttGrp As String
                Get
                    Return GetValue(Of String)("qRptAttGrp")
                End Get
                Set(ByVal value As String)
                    Me("qRptAttGrp") = value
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
