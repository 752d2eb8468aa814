' Stand-in for the aaAAACompanySdf table of the typed dataset dsSDFCommon (RS_SDFCommon service reference).
Namespace RS_SDFCommon
    Partial Public Class dsSDFCommon

        ''' <summary>
        ''' Typed table used both as the result of GetCompanyByID and as the argument of
        ''' UpdateCompany. A table read through one call can therefore be edited and sent back
        ''' through the other.
        ''' </summary>
        Public Class aaAAACompanySdfDataTable
            Inherits FendarenDataTable(Of aaAAACompanySdfRow)

            Public Sub New()
                ' Declares 28 name and type pairs, in alphabetical order. CompanyLogo is Byte()
                ' and KeyInDate is DateTime; the other 26 columns are String. ClassficationCode is
                ' spelt as it stands here and in its property, and the two spellings must stay
                ' identical.
                MyBase.New("aaAAACompanySdf", "Address", GetType(String), "Address1", GetType(String), "Address2", GetType(String), "BizType", GetType(String), "ClassficationCode", GetType(String), "CompanyCode", GetType(String), "CompanyLogo", GetType(Byte()), "CompanyName", GetType(String), "CountryCode", GetType(String), "Email", GetType(String), "Fax", GetType(String), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "LogoPath", GetType(String), "MSICCode", GetType(String), "PostCode", GetType(String), "qCityID", GetType(String), "qCompanyID", GetType(String), "qCountryID", GetType(String), "qStateID", GetType(String), "RegisterRef", GetType(String), "RegistrationNo", GetType(String), "SSTNo", GetType(String), "StateCode", GetType(String), "TaxType", GetType(String), "Tel", GetType(String), "TIN", GetType(String), "Website", GetType(String))
            End Sub

            Public Function NewaaAAACompanySdfRow() As aaAAACompanySdfRow
                ' The cast holds only while NewRow produces aaAAACompanySdfRow objects; otherwise
                ' it throws InvalidCastException.
                Return CType(NewRow(), aaAAACompanySdfRow)
            End Function
        End Class

        Public Class aaAAACompanySdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend, so code outside this assembly gets rows from the table rather than from this
            ''' constructor.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property Address As String
                Get
                    ' Address, Address1 and Address2 are three independent String columns; nothing
                    ' here joins or splits them.
                    Return GetValue(Of String)("Address")
                End Get
                Set(ByVal value As String)
                    ' Writes through the row's default indexer by the literal column name, so the
                    ' string must match the name in the constructor.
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

            Public Property BizType As String
                Get
                    Return GetValue(Of String)("BizType")
                End Get
                Set(ByVal value As String)
                    Me("BizType") = value
                End Set
            End Property

            Public Property ClassficationCode As String
                Get
                    ' The column string keeps the spelling used in the constructor; correcting it
                    ' in only one of the two places breaks this property.
                    Return GetValue(Of String)("ClassficationCode")
                End Get
                Set(ByVal value As String)
                    Me("ClassficationCode") = value
                End Set
            End Property

            Public Property CompanyCode As String
                Get
                    Return GetValue(Of String)("CompanyCode")
                End Get
                Set(ByVal value As String)
                    Me("CompanyCode") = value
                End Set
            End Property

            Public Property CompanyLogo As Byte()
                Get
                    ' Byte() is a reference type, so Nothing is a possible value here, unlike the
                    ' Date property KeyInDate.
                    Return GetValue(Of Byte())("CompanyLogo")
                End Get
                Set(ByVal value As Byte())
                    ' Whatever array is assigned here is carried in every UpdateCompany request
                    ' that includes this row, so the image size adds directly to the message size.
                    Me("CompanyLogo") = value
                End Set
            End Property

            Public Property CompanyName As String
                Get
                    Return GetValue(Of String)("CompanyName")
                End Get
                Set(ByVal value As String)
                    Me("CompanyName") = value
                End Set
            End Property

            ''' <summary>
            ''' CountryCode and qCountryID are separate columns; setting one does not change the
            ''' other.
            ''' </summary>
            Public Property CountryCode As String
                Get
                    Return GetValue(Of String)("CountryCode")
                End Get
                Set(ByVal value As String)
                    Me("CountryCode") = value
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

            Public Property Fax As String
                Get
                    Return GetValue(Of String)("Fax")
                End Get
                Set(ByVal value As String)
                    Me("Fax") = value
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
                    ' Date is the VB name for DateTime, matching the GetType(DateTime) given for
                    ' this column.
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    ' Assigning Nothing stores DateTime.MinValue, midnight on 1 January of year 1,
                    ' because VB converts Nothing to the value type. An unset date therefore
                    ' cannot be stored through this property.
                    Me("KeyInDate") = value
                End Set
            End Property

            Public Property LogoPath As String
                Get
                    ' LogoPath is held apart from CompanyLogo; nothing in this row keeps the path
                    ' and the stored bytes consistent.
                    Return GetValue(Of String)("LogoPath")
                End Get
                Set(ByVal value As String)
                    Me("LogoPath") = value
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

            Public Property PostCode As String
                Get
                    Return GetValue(Of String)("PostCode")
                End Get
                Set(ByVal value As String)
                    Me("PostCode") = value
                End Set
            End Property

            Public Property qCityID As String
                Get
                    Return GetValue(Of String)("qCityID")
                End Get
                Set(ByVal value As String)
                    Me("qCityID") = value
                End Set
            End Property

            Public Property qCompanyID As String
                Get
                    ' A String, the same type as the argument GetCompanyByID takes.
                    Return GetValue(Of String)("qCompanyID")
                End Get
                Set(ByVal value As String)
                    Me("qCompanyID") = value
                End Set
            End Property

            Public Property qCountryID As String
                Get
                    ' Same name and String type as qCountryID in the currency and security tables,
                    ' so values compare across them directly.
                    Return GetValue(Of String)("qCountryID")
                End Get
                Set(ByVal value As String)
                    Me("qCountryID") = value
                End Set
            End Property

            Public Property qStateID As String
                Get
                    ' qStateID and StateCode are separate columns, like qCountryID and
                    ' CountryCode; updating one leaves the other unchanged.
                    Return GetValue(Of String)("qStateID")
                End Get
                Set(ByVal value As String)
                    Me("qStateID") = value
                End Set
            End Property

            Public Property RegisterRef As String
                Get
                    Return GetValue(Of String)("RegisterRef")
                End Get
                Set(ByVal value As String)
                    Me("RegisterRef") = value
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
                    Me("SSTNo") = value
                End Set
            End Property

            Public Property StateCode As String
                Get
                    ' A String column, so no format or length is enforced at this level.
                    Return GetValue(Of String)("StateCode")
                End Get
                Set(ByVal value As String)
                    Me("StateCode") = value
                End Set
            End Property

            Public Property TaxType As String
                Get
                    Return GetValue(Of String)("TaxType")
                End Get
                Set(ByVal value As String)
                    Me("TaxType") = value
                End Set
            End Property

            Public Property Tel As String
                Get
                    Return GetValue(Of String)("Tel")
                End Get
                Set(ByVal value As String)
                    Me("Tel") = value
                End Set
            End Property

            Public Property TIN As String
                Get
                    Return GetValue(Of String)("TIN")
                End Get
                Set(ByVal value As String)
                    Me("TIN") = value
                End Set
            End Property

            Public Property Website As String
                Get
                    ' The last of the 28 columns, matching the final pair in the constructor.
                    Return GetValue(Of String)("Website")
                End Get
                Set(ByVal value As String)
                    Me("Website") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
