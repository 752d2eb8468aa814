' Stand-in for the aaAAAAmlaRelatedParties table of the typed dataset dsCALSAVOTran (RS_CALSAVOTran service reference).
Namespace RS_CALSAVOTran
    Partial Public Class dsCALSAVOTran

        ''' <summary>
        ''' Typed table of seven columns, all String except EffectiveDate (DateTime). Principal,
        ''' RpType and Fullname share their names with the parameters of
        ''' GetAmlaRelatedPartiesByPrincipalRpTypeFullname.
        ''' </summary>
        Public Class aaAAAAmlaRelatedPartiesDataTable
            Inherits FendarenDataTable(Of aaAAAAmlaRelatedPartiesRow)

            Public Sub New()
                MyBase.New("aaAAAAmlaRelatedParties", "Designation", GetType(String), "EffectiveDate", GetType(DateTime), "Fullname", GetType(String), "Principal", GetType(String), "RpType", GetType(String), "ShareHeld", GetType(String), "nric", GetType(String))
            End Sub

            ''' <summary>
            ''' Returns a detached row, which must be added to Rows to belong to the table. The cast
            ''' throws InvalidCastException if NewRow does not build an aaAAAAmlaRelatedPartiesRow.
            ''' </summary>
            Public Function NewaaAAAAmlaRelatedPartiesRow() As aaAAAAmlaRelatedPartiesRow
                Return CType(NewRow(), aaAAAAmlaRelatedPartiesRow)
            End Function
        End Class

        Public Class aaAAAAmlaRelatedPartiesRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The table creates rows through DataRowBuilder, and the Friend scope prevents
            ''' construction from outside the assembly.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property Designation As String
                Get
                    Return GetValue(Of String)("Designation")
                End Get
                Set(ByVal value As String)
                    Me("Designation") = value
                End Set
            End Property

            ''' <summary>
            ''' EffectiveDate is the only non-string column, and setting it stores a Date into a
            ''' DateTime column with no conversion.
            ''' </summary>
            Public Property EffectiveDate As Date
                Get
                    Return GetValue(Of Date)("EffectiveDate")
                End Get
                Set(ByVal value As Date)
                    Me("EffectiveDate") = value
                End Set
            End Property

            Public Property Fullname As String
                Get
                    Return GetValue(Of String)("Fullname")
                End Get
                Set(ByVal value As String)
                    Me("Fullname") = value
                End Set
            End Property

            Public Property Principal As String
                Get
                    Return GetValue(Of String)("Principal")
                End Get
                Set(ByVal value As String)
                    Me("Principal") = value
                End Set
            End Property

            Public Property RpType As String
                Get
                    Return GetValue(Of String)("RpType")
                End Get
                Set(ByVal value As String)
                    Me("RpType") = value
                End Set
            End Property

            ''' <summary>
            ''' ShareHeld is a String column, so its values are kept as text, and any arithmetic on
            ''' them requires the caller to parse them first.
            ''' </summary>
            Public Property ShareHeld As String
                Get
                    Return GetValue(Of String)("ShareHeld")
                End Get
                Set(ByVal value As String)
                    Me("ShareHeld") = value
                End Set
            End Property

            ''' <summary>
            ''' Like the other properties, the getter and setter both use the literal column name.
            ''' If the column is renamed in the table constructor without changing these strings,
            ''' the indexer throws ArgumentException.
            ''' </summary>
            Public Property nric As String
                Get
                    Return GetValue(Of String)("nric")
                End Get
                Set(ByVal value As String)
                    Me("nric") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
