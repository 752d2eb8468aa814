' Stand-in for the aaAAAAddressSdf table of the typed dataset dsSDFTran (RS_SDFTran service reference).
Namespace RS_SDFTran
    Partial Public Class dsSDFTran

        ''' <summary>
        ''' Typed table for aaAAAAddressSdf. It is built on the same generic FendarenDataTable
        ''' pattern as the other dsSDFTran tables, but has 24 columns, all typed String.
        ''' </summary>
        Public Class aaAAAAddressSdfDataTable
            Inherits FendarenDataTable(Of aaAAAAddressSdfRow)

            ''' <summary>
            ''' The table name is followed by 24 name/type pairs. qFundCode comes first, as in
            ''' aaAAAAMLAsdf. The mailing columns use the full MailingPostCode, MailingCountry,
            ''' MailingCity and MailingState spellings rather than that table's M-prefixed names.
            ''' Any property literal below must match one of these names, or its setter throws
            ''' ArgumentException.
            ''' </summary>
            Public Sub New()
                MyBase.New("aaAAAAddressSdf", "qFundCode", GetType(String), "Principal", GetType(String), "ContactPerson", GetType(String), "Address", GetType(String), "PostCode", GetType(String), "Country", GetType(String), "State", GetType(String), "City", GetType(String), "MailingAddress", GetType(String), "MailingPostCode", GetType(String), "MailingCountry", GetType(String), "MailingCity", GetType(String), "MailingState", GetType(String), "Email", GetType(String), "Website", GetType(String), "Tel", GetType(String), "Fax", GetType(String), "IC", GetType(String), "KWSPCode", GetType(String), "HiddenName1", GetType(String), "HiddenName2", GetType(String), "HiddenAdd1", GetType(String), "HiddenAdd2", GetType(String), "HiddenAdd3", GetType(String))
            End Sub

            ''' <summary>
            ''' Returns a Detached row of the typed class, which joins the table only after
            ''' Rows.Add. The CType throws InvalidCastException if the base table ever produced a
            ''' different row type.
            ''' </summary>
            Public Function NewaaAAAAddressSdfRow() As aaAAAAddressSdfRow
                Return CType(NewRow(), aaAAAAddressSdfRow)
            End Function
        End Class

        ''' <summary>
        ''' Typed row with one String property per declared column, 24 in all. Each property reads
        ''' through GetValue(Of String) and writes through the DataRow indexer. With no Date
        ''' columns, none of these properties has the Date.MinValue behaviour seen in the other two
        ''' rows.
        ''' </summary>
        Public Class aaAAAAddressSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend constructor that takes the DataRowBuilder System.Data supplies while building
            ''' a row. Callers obtain rows through NewaaAAAAddressSdfRow rather than calling this.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Address, PostCode, Country, State and City form one group of columns, and the
            ''' Mailing-prefixed columns form a second. The setters keep the two groups independent.
            ''' </summary>
            Public Property Address As String
                Get
                    Return GetValue(Of String)("Address")
                End Get
                Set(ByVal value As String)
                    Me("Address") = value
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

            Public Property ContactPerson As String
                Get
                    Return GetValue(Of String)("ContactPerson")
                End Get
                Set(ByVal value As String)
                    Me("ContactPerson") = value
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

            ''' <summary>
            ''' HiddenAdd1 to HiddenAdd3 and HiddenName1 to HiddenName2 are ordinary read/write
            ''' columns. Nothing in this class derives them from Address or Principal or keeps them
            ''' out of view.
            ''' </summary>
            Public Property HiddenAdd1 As String
                Get
                    Return GetValue(Of String)("HiddenAdd1")
                End Get
                Set(ByVal value As String)
                    Me("HiddenAdd1") = value
                End Set
            End Property

            Public Property HiddenAdd2 As String
                Get
                    Return GetValue(Of String)("HiddenAdd2")
                End Get
                Set(ByVal value As String)
                    Me("HiddenAdd2") = value
                End Set
            End Property

            Public Property HiddenAdd3 As String
                Get
                    Return GetValue(Of String)("HiddenAdd3")
                End Get
                Set(ByVal value As String)
                    Me("HiddenAdd3") = value
                End Set
            End Property

            Public Property HiddenName1 As String
                Get
                    Return GetValue(Of String)("HiddenName1")
                End Get
                Set(ByVal value As String)
                    Me("HiddenName1") = value
                End Set
            End Property

            Public Property HiddenName2 As String
                Get
                    Return GetValue(Of String)("HiddenName2")
                End Get
                Set(ByVal value As String)
                    Me("HiddenName2") = value
                End Set
            End Property

            ''' <summary>
            ''' This table calls the column IC, while the other two tables use ICNumber. Name-based
            ''' copying between tables has to map the two spellings.
            ''' </summary>
            Public Property IC As String
                Get
                    Return GetValue(Of String)("IC")
                End Get
                Set(ByVal value As String)
                    Me("IC") = value
                End Set
            End Property

            ''' <summary>
            ''' KWSPCode is a String column that appears only in this table of the three.
            ''' </summary>
            Public Property KWSPCode As String
                Get
                    Return GetValue(Of String)("KWSPCode")
                End Get
                Set(ByVal value As String)
                    Me("KWSPCode") = value
                End Set
            End Property

            ''' <summary>
            ''' MailingAddress shares its exact name with a column in each of the other two tables.
            ''' It is the one mailing column whose name matches in all three.
            ''' </summary>
            Public Property MailingAddress As String
                Get
                    Return GetValue(Of String)("MailingAddress")
                End Get
                Set(ByVal value As String)
                    Me("MailingAddress") = value
                End Set
            End Property

            Public Property MailingCity As String
                Get
                    Return GetValue(Of String)("MailingCity")
                End Get
                Set(ByVal value As String)
                    Me("MailingCity") = value
                End Set
            End Property

            Public Property MailingCountry As String
                Get
                    Return GetValue(Of String)("MailingCountry")
                End Get
                Set(ByVal value As String)
                    Me("MailingCountry") = value
                End Set
            End Property

            Public Property MailingPostCode As String
                Get
                    Return GetValue(Of String)("MailingPostCode")
                End Get
                Set(ByVal value As String)
                    Me("MailingPostCode") = value
                End Set
            End Property

            Public Property MailingState As String
                Get
                    Return GetValue(Of String)("MailingState")
                End Get
                Set(ByVal value As String)
                    Me("MailingState") = value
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

            ''' <summary>
            ''' Principal also appears in aaAAAAmlaControlPersonSdf. No relation between the two
            ''' tables is declared here, so matching rows by this value is up to the caller.
            ''' </summary>
            Public Property Principal As String
                Get
                    Return GetValue(Of String)("Principal")
                End Get
                Set(ByVal value As String)
                    Me("Principal") = value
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

            ''' <summary>
            ''' Tel and Fax are plain text, and the setters apply no format check.
            ''' </summary>
            Public Property Tel As String
                Get
                    Return GetValue(Of String)("Tel")
                End Get
                Set(ByVal value As String)
                    Me("Tel") = value
                End Set
            End Property

            Public Property Website As String
                Get
                    Return GetValue(Of String)("Website")
                End Get
                Set(ByVal value As String)
                    Me("Website") = value
                End Set
            End Property

            ''' <summary>
            ''' qFundCode is the first column in the constructor and the last property here, because
            ''' lower-case names sort after capitalised ones. It matches the qFundCode column of
            ''' aaAAAAMLAsdf by name.
            ''' </summary>
            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
