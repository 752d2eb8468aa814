' Stand-in for the BoAAADiminutionPctTrn table of the typed dataset dsCALSAVOSystem (RS_CALSAVOSystem service reference).
Namespace RS_CALSAVOSystem
    Partial Public Class dsCALSAVOSystem

        ''' <summary>
        ''' Typed table of nine columns: two DateTime (DiminutionDate, KeyInDate), two Decimal
        ''' (LGDRate, PDRate) and five String. Its rows are returned by
        ''' GetBoAAADiminutionPctTrnByDateStock and sent by UpdateBoAAADiminutionPctTrn.
        ''' </summary>
        Public Class BoAAADiminutionPctTrnDataTable
            Inherits FendarenDataTable(Of BoAAADiminutionPctTrnRow)

            Public Sub New()
                MyBase.New("BoAAADiminutionPctTrn", "Agency", GetType(String), "DiminutionDate", GetType(DateTime), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "LGDRate", GetType(Decimal), "PDRate", GetType(Decimal), "Secured", GetType(String), "Stage", GetType(String), "qRank", GetType(String))
            End Sub

            ''' <summary>
            ''' Returns a detached row with these nine columns, which is not part of the table until
            ''' it is added to Rows. The cast fails with InvalidCastException if NewRow does not
            ''' create a BoAAADiminutionPctTrnRow.
            ''' </summary>
            Public Function NewBoAAADiminutionPctTrnRow() As BoAAADiminutionPctTrnRow
                Return CType(NewRow(), BoAAADiminutionPctTrnRow)
            End Function
        End Class

        Public Class BoAAADiminutionPctTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Rows are built by the table through DataRowBuilder, and the Friend scope blocks
            ''' direct construction from other assemblies.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property Agency As String
                Get
                    Return GetValue(Of String)("Agency")
                End Get
                Set(ByVal value As String)
                    Me("Agency") = value
                End Set
            End Property

            Public Property DiminutionDate As Date
                Get
                    Return GetValue(Of Date)("DiminutionDate")
                End Get
                Set(ByVal value As Date)
                    Me("DiminutionDate") = value
                End Set
            End Property

            ''' <summary>
            ''' KeyInBy and KeyInDate are plain columns that nothing in this row fills
            ''' automatically, so whoever creates or edits a row must set them.
            ''' </summary>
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
            ''' LGDRate and PDRate are Decimal, so they keep exact decimal digits; for example, 0.1
            ''' stored here is held exactly, which a Double cannot do.
            ''' </summary>
            Public Property LGDRate As Decimal
                Get
                    Return GetValue(Of Decimal)("LGDRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("LGDRate") = value
                End Set
            End Property

            Public Property PDRate As Decimal
                Get
                    Return GetValue(Of Decimal)("PDRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("PDRate") = value
                End Set
            End Property

            ''' <summary>
            ''' Secured, Stage and qRank are string columns, so their getters return text, and any
            ''' numeric use requires the caller to parse the value.
            ''' </summary>
            Public Property Secured As String
                Get
                    Return GetValue(Of String)("Secured")
                End Get
                Set(ByVal value As String)
                    Me("Secured") = value
                End Set
            End Property

            Public Property Stage As String
                Get
                    Return GetValue(Of String)("Stage")
                End Get
                Set(ByVal value As String)
                    Me("Stage") = value
                End Set
            End Property

            Public Property qRank As String
                Get
                    Return GetValue(Of String)("qRank")
                End Get
                Set(ByVal value As String)
                    Me("qRank") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
