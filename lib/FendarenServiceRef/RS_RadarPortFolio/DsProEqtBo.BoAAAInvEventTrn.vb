' Stand-in for the BoAAAInvEventTrn table of the typed dataset DsProEqtBo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProEqtBo

        Public Class BoAAAInvEventTrnDataTable
            Inherits FendarenDataTable(Of BoAAAInvEventTrnRow)

            Public Sub New()
                ' Seventeen name/type pairs follow the table name, and each has one property in
                ' the row class. DateEx and ExpiryDate are DateTime, while KeyInDate is declared
                ' as String.
                MyBase.New("BoAAAInvEventTrn", "CPContactPerson", GetType(String), "CPEmail", GetType(String), "CPTel", GetType(String), "DateEx", GetType(DateTime), "Description", GetType(String), "EventGrpName", GetType(String), "EventName", GetType(String), "Exchange", GetType(String), "ExpiryDate", GetType(DateTime), "KeyInBy", GetType(String), "KeyInDate", GetType(String), "qActionCode", GetType(String), "qEventGroupID", GetType(String), "qEventMainID", GetType(String), "qEventType", GetType(String), "qProductType", GetType(String), "qStockCode", GetType(String))
            End Sub

            Public Function NewBoAAAInvEventTrnRow() As BoAAAInvEventTrnRow
                ' CType throws InvalidCastException if the base returns a row of another class.
                ' The row is detached until it is passed to AddBoAAAInvEventTrnRow.
                Return CType(NewRow(), BoAAAInvEventTrnRow)
            End Function

            Public Sub AddBoAAAInvEventTrnRow(ByVal row As BoAAAInvEventTrnRow)
                ' Rows.Add throws if the row already belongs to this table or to another one. Each
                ' row from NewBoAAAInvEventTrnRow can therefore be added only once.
                Rows.Add(row)
            End Sub
        End Class

        ''' <summary>
        ''' Exposes each declared column as a typed property. All of them read through GetValue(Of
        ''' T) and write through the row's string indexer.
        ''' </summary>
        Public Class BoAAAInvEventTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The constructor is Friend and takes a DataRowBuilder, so code outside this assembly
            ''' gets rows from NewBoAAAInvEventTrnRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' The column name string here must match the one declared in the constructor.
            ''' Otherwise both the getter and the setter refer to a column the table does not have.
            ''' </summary>
            Public Property CPContactPerson As String
                Get
                    Return GetValue(Of String)("CPContactPerson")
                End Get
                Set(ByVal value As String)
                    Me("CPContactPerson") = value
                End Set
            End Property

            Public Property CPEmail As String
                Get
                    Return GetValue(Of String)("CPEmail")
                End Get
                Set(ByVal value As String)
                    Me("CPEmail") = value
                End Set
            End Property

            Public Property CPTel As String
                Get
                    Return GetValue(Of String)("CPTel")
                End Get
                Set(ByVal value As String)
                    Me("CPTel") = value
                End Set
            End Property

            ''' <summary>
            ''' Date is System.DateTime and matches the GetType(DateTime) column. ExpiryDate below
            ''' follows the same rule.
            ''' </summary>
            Public Property DateEx As Date
                Get
                    Return GetValue(Of Date)("DateEx")
                End Get
                Set(ByVal value As Date)
                    Me("DateEx") = value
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

            Public Property EventGrpName As String
                Get
                    Return GetValue(Of String)("EventGrpName")
                End Get
                Set(ByVal value As String)
                    Me("EventGrpName") = value
                End Set
            End Property

            Public Property EventName As String
                Get
                    Return GetValue(Of String)("EventName")
                End Get
                Set(ByVal value As String)
                    Me("EventName") = value
                End Set
            End Property

            Public Property Exchange As String
                Get
                    Return GetValue(Of String)("Exchange")
                End Get
                Set(ByVal value As String)
                    Me("Exchange") = value
                End Set
            End Property

            Public Property ExpiryDate As Date
                Get
                    Return GetValue(Of Date)("ExpiryDate")
                End Get
                Set(ByVal value As Date)
                    Me("ExpiryDate") = value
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

            ''' <summary>
            ''' KeyInDate is String in both the column and the property, so it holds text. It takes
            ''' no date arithmetic or date sorting without a parse by the caller.
            ''' </summary>
            Public Property KeyInDate As String
                Get
                    Return GetValue(Of String)("KeyInDate")
                End Get
                Set(ByVal value As String)
                    Me("KeyInDate") = value
                End Set
            End Property

            Public Property qActionCode As String
                Get
                    Return GetValue(Of String)("qActionCode")
                End Get
                Set(ByVal value As String)
                    Me("qActionCode") = value
                End Set
            End Property

            Public Property qEventGroupID As String
                Get
                    Return GetValue(Of String)("qEventGroupID")
                End Get
                Set(ByVal value As String)
                    Me("qEventGroupID") = value
                End Set
            End Property

            Public Property qEventMainID As String
                Get
                    Return GetValue(Of String)("qEventMainID")
                End Get
                Set(ByVal value As String)
                    Me("qEventMainID") = value
                End Set
            End Property

            Public Property qEventType As String
                Get
                    Return GetValue(Of String)("qEventType")
                End Get
                Set(ByVal value As String)
                    Me("qEventType") = value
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

            ''' <summary>
            ''' This is the last of the seventeen columns, so every column declared in the
            ''' constructor now has exactly one property here.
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
