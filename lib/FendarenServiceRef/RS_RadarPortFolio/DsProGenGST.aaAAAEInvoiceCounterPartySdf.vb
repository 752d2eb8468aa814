' Stand-in for the aaAAAEInvoiceCounterPartySdf table of the typed dataset DsProGenGST (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProGenGST

        ''' <summary>
        ''' Typed table with twenty-two columns. The row class gives each column a typed property,
        ''' in the same order as the schema.
        ''' </summary>
        Public Class aaAAAEInvoiceCounterPartySdfDataTable
            Inherits FendarenDataTable(Of aaAAAEInvoiceCounterPartySdfRow)

            Public Sub New()
                ' Every column is String except EinvoiceFlag (Int32) and KeyInDate (DateTime).
                ' Because PostalCode, Tel, TIN, SSTNo and RegistrationNo are text, leading zeros
                ' and symbols survive: a value such as "00123" keeps all five characters, where a
                ' numeric column would store 123.
                MyBase.New("aaAAAEInvoiceCounterPartySdf", "Address", GetType(String), "Address1", GetType(String), "Address2", GetType(String), "City", GetType(String), "ClassficationCode", GetType(String), "CounterPartyCode", GetType(String), "CounterPartyName", GetType(String), "Country", GetType(String), "EinvoiceFlag", GetType(Int32), "Email", GetType(String), "IdentityType", GetType(String), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "MSICCode", GetType(String), "PostalCode", GetType(String), "qBankAccNo", GetType(String), "RegistrationNo", GetType(String), "SSTNo", GetType(String), "State", GetType(String), "TaxType", GetType(String), "Tel", GetType(String), "TIN", GetType(String))
            End Sub

            Public Function NewaaAAAEInvoiceCounterPartySdfRow() As aaAAAEInvoiceCounterPartySdfRow
                ' CType is checked, so a NewRow result of any other row class throws
                ' InvalidCastException. The returned row is not in Rows until the caller adds it.
                Return CType(NewRow(), aaAAAEInvoiceCounterPartySdfRow)
            End Function
        End Class

        Public Class aaAAAEInvoiceCounterPartySdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Callers cannot create a DataRowBuilder, so rows of this class come only from
            ''' NewaaAAAEInvoiceCounterPartySdfRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Address, Address1 and Address2 are three independent columns, and nothing in this
            ''' class joins or splits them.
            ''' </summary>
            Public Property Address As String
                Get
                    Return GetValue(Of String)("Address")
                End Get
                Set(ByVal value As String)
                    Me("Address") = value
                End Set
            End Property

            Public Property Address1 As String
                Get
                    Return GetValue(Of String)("Address1")
                End Get
                Set(ByVal value As String)
                    Me("Address1") = value
                End Set
            End Property

            Public Property Address2 As String
                Get
                    Return GetValue(Of String)("Address2")
                End Get
                Set(ByVal value As String)
                    Me("Address2") = value
                End Set
            End Property

            Public Property City As String
                Get
                    Return GetValue(Of String)("City")
                End Get
                Set(ByVal value As String)
                    Me("City") = value
                End Set
            End Property

            Public Property ClassficationCode As String
                Get
                    ' The key string must match the schema spelling ClassficationCode letter for
                    ' letter. The getter and the setter both depend on it, and a mismatch makes
                    ' the indexer throw ArgumentException.
                    Return GetValue(Of String)("ClassficationCode")
                End Get
                Set(ByVal value As String)
                    Me("ClassficationCode") = value
                End Set
            End Property

            Public Property CounterPartyCode As String
                Get
                    Return GetValue(Of String)("CounterPartyCode")
                End Get
                Set(ByVal value As String)
                    ' CounterPartyCode and CounterPartyName are stored separately, and setting one
                    ' leaves the other untouched.
                    Me("CounterPartyCode") = value
                End Set
            End Property

            Public Property CounterPartyName As String
                Get
                    Return GetValue(Of String)("CounterPartyName")
                End Get
                Set(ByVal value As String)
                    Me("CounterPartyName") = value
                End Set
            End Property

            Public Property Country As String
                Get
                    Return GetValue(Of String)("Country")
                End Get
                Set(ByVal value As String)
                    Me("Country") = value
                End Set
            End Property

            ''' <summary>
            ''' Int32 in the schema and Integer here are the same type, so no conversion happens.
            ''' The flag is a number, not a Boolean, so values other than 0 and 1 can be stored, and
            ''' Nothing passed to the setter arrives as 0.
            ''' </summary>
            Public Property EinvoiceFlag As Integer
                Get
                    Return GetValue(Of Integer)("EinvoiceFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("EinvoiceFlag") = value
                End Set
            End Property

            Public Property Email As String
                Get
                    Return GetValue(Of String)("Email")
                End Get
                Set(ByVal value As String)
                    Me("Email") = value
                End Set
            End Property

            Public Property IdentityType As String
                Get
                    Return GetValue(Of String)("IdentityType")
                End Get
                Set(ByVal value As String)
                    Me("IdentityType") = value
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
                    ' A Date parameter cannot be null, so Nothing becomes Date.MinValue. This
                    ' property cannot write a database null into KeyInDate.
                    Me("KeyInDate") = value
                End Set
            End Property

            Public Property MSICCode As String
                Get
                    Return GetValue(Of String)("MSICCode")
                End Get
                Set(ByVal value As String)
                    Me("MSICCode") = value
                End Set
            End Property

            Public Property PostalCode As String
                Get
                    Return GetValue(Of String)("PostalCode")
                End Get
                Set(ByVal value As String)
                    ' As a string, the postal code keeps any leading zeros and letters exactly as
                    ' assigned.
                    Me("PostalCode") = value
                End Set
            End Property

            Public Property qBankAccNo As String
                Get
                    Return GetValue(Of String)("qBankAccNo")
                End Get
                Set(ByVal value As String)
                    ' The bank account number is text, so leading zeros and separators are stored
                    ' unchanged. It is unrelated to the qBankAccNo column of
                    ' v_BoAAASettlementTrnReversal, which lives in a different table.
                    Me("qBankAccNo") = value
                End Set
            End Property

            Public Property RegistrationNo As String
                Get
                    Return GetValue(Of String)("RegistrationNo")
                End Get
                Set(ByVal value As String)
                    Me("RegistrationNo") = value
                End Set
            End Property

            Public Property SSTNo As String
                Get
                    Return GetValue(Of String)("SSTNo")
                End Get
                Set(ByVal value As String)
                    ' SSTNo is stored as given, with no format or length check in this class.
                    Me("SSTNo") = value
                End Set
            End Property

            Public Property State As String
                Get
                    Return GetValue(Of String)("State")
                End Get
                Set(ByVal value As String)
                    Me("State") = value
                End Set
            End Property

            Public Property TaxType As String
                Get
                    Return GetValue(Of String)("TaxType")
                End Get
                Set(ByVal value As String)
                    ' TaxType is free text here, so callers comparing it must match case and
                    ' spacing exactly.
                    Me("TaxType") = value
                End Set
            End Property

            Public Property Tel As String
                Get
                    Return GetValue(Of String)("Tel")
                End Get
                Set(ByVal value As String)
                    ' Tel is a string, so a leading plus sign, spaces or dashes stay as typed.
                    Me("Tel") = value
                End Set
            End Property

            Public Property TIN As String
                Get
                    Return GetValue(Of String)("TIN")
                End Get
                Set(ByVal value As String)
                    ' TIN is kept as text, and comparing it with String.Equals is ordinal, so
                    ' differing case or padding counts as a different value.
                    Me("TIN") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
