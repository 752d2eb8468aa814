' Stand-in for the _AutoWizardField table of the typed dataset dsClAutoWizard (RS_AutoWizard service reference).
Namespace RS_AutoWizard
    Partial Public Class dsClAutoWizard

        ''' <summary>
        ''' Typed table with six columns, all String except AWF_DefaultValue, which is Decimal.
        ''' </summary>
        Public Class _AutoWizardFieldDataTable
            Inherits FendarenDataTable(Of _AutoWizardFieldRow)

            Public Sub New()
                MyBase.New("_AutoWizardField", "AWF_AWFT_ID", GetType(String), "AWF_DefaultValue", GetType(Decimal), "AWF_FieldName", GetType(String), "AWF_Required", GetType(String), "AWF_Title", GetType(String), "AWF_VisibleGrid", GetType(String))
            End Sub

            ''' <summary>
            ''' Returns a detached row shaped by this table, which must be added to Rows to be kept.
            ''' The cast throws InvalidCastException if NewRow does not produce an
            ''' _AutoWizardFieldRow.
            ''' </summary>
            Public Function New_AutoWizardFieldRow() As _AutoWizardFieldRow
                Return CType(NewRow(), _AutoWizardFieldRow)
            End Function
        End Class

        Public Class _AutoWizardFieldRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Only the table's row builder calls this. The Friend scope keeps code outside the
            ''' assembly from creating rows directly.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property AWF_AWFT_ID As String
                Get
                    Return GetValue(Of String)("AWF_AWFT_ID")
                End Get
                Set(ByVal value As String)
                    Me("AWF_AWFT_ID") = value
                End Set
            End Property

            ''' <summary>
            ''' AWF_DefaultValue is the only numeric column here. The setter assigns the Decimal to
            ''' a Decimal column, and the DataRow indexer throws ArgumentException for any value it
            ''' cannot convert to the column type.
            ''' </summary>
            Public Property AWF_DefaultValue As Decimal
                Get
                    Return GetValue(Of Decimal)("AWF_DefaultValue")
                End Get
                Set(ByVal value As Decimal)
                    Me("AWF_DefaultValue") = value
                End Set
            End Property

            Public Property AWF_FieldName As String
                Get
                    Return GetValue(Of String)("AWF_FieldName")
                End Get
                Set(ByVal value As String)
                    Me("AWF_FieldName") = value
                End Set
            End Property

            ''' <summary>
            ''' AWF_Required and AWF_VisibleGrid are held as strings, not Booleans, so whatever
            ''' values they carry are compared as text by their readers.
            ''' </summary>
            Public Property AWF_Required As String
                Get
                    Return GetValue(Of String)("AWF_Required")
                End Get
                Set(ByVal value As String)
                    Me("AWF_Required") = value
                End Set
            End Property

            Public Property AWF_Title As String
                Get
                    Return GetValue(Of String)("AWF_Title")
                End Get
                Set(ByVal value As String)
                    Me("AWF_Title") = value
                End Set
            End Property

            Public Property AWF_VisibleGrid As String
                Get
                    Return GetValue(Of String)("AWF_VisibleGrid")
                End Get
                Set(ByVal value As String)
                    Me("AWF_VisibleGrid") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
