' Stand-in for the aaAAARptWizardTemplateSave table of the typed dataset dsSDFGeneral (RS_RadarReport service reference).
Namespace RS_RadarReport
    Partial Public Class dsSDFGeneral

        ''' <summary>
        ''' Typed table of aaAAARptWizardTemplateSaveRow rows, all of whose columns are declared as
        ''' String.
        ''' </summary>
        Public Class aaAAARptWizardTemplateSaveDataTable
            Inherits FendarenDataTable(Of aaAAARptWizardTemplateSaveRow)

            Public Sub New()
                ' Declares thirteen string columns. The last one, File, has no matching property
                ' on the row class, so it is read and written only by its column name.
                MyBase.New("aaAAARptWizardTemplateSave", "EditorList", GetType(String), "UDParamControl", GetType(String), "UDParamDefVal", GetType(String), "UDParamList", GetType(String), "UDParamTag", GetType(String), "ViewerList", GetType(String), "nvDisplay", GetType(String), "nvProcedure", GetType(String), "nvTableName", GetType(String), "qRptType", GetType(String), "vaRptName", GetType(String), "vaRptTitle", GetType(String), "File", GetType(String))
            End Sub

            ''' <summary>
            ''' Returns a detached row with this table's columns; it joins the table only when the
            ''' caller adds it to Rows.
            ''' </summary>
            Public Function NewaaAAARptWizardTemplateSaveRow() As aaAAARptWizardTemplateSaveRow
                Return CType(NewRow(), aaAAARptWizardTemplateSaveRow)
            End Function
        End Class

        Public Class aaAAARptWizardTemplateSaveRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' EditorList, and ViewerList further down, are single String columns. The row neither
            ''' splits nor joins them, so any list structure inside the text is entirely up to the
            ''' code that fills and reads them.
            ''' </summary>
            Public Property EditorList As String
                Get
                    Return GetValue(Of String)("EditorList")
                End Get
                Set(ByVal value As String)
                    Me("EditorList") = value
                End Set
            End Property

            Public Property UDParamControl As String
                Get
                    Return GetValue(Of String)("UDParamControl")
                End Get
                Set(ByVal value As String)
                    Me("UDParamControl") = value
                End Set
            End Property

            Public Property UDParamDefVal As String
                Get
                    Return GetValue(Of String)("UDParamDefVal")
                End Get
                Set(ByVal value As String)
                    Me("UDParamDefVal") = value
                End Set
            End Property

            ''' <summary>
            ''' The four UDParam columns (Control, DefVal, List, Tag) are separate strings. Nothing
            ''' in this row keeps them consistent with each other, so setting one leaves the other
            ''' three as they were.
            ''' </summary>
            Public Property UDParamList As String
                Get
                    Return GetValue(Of String)("UDParamList")
                End Get
                Set(ByVal value As String)
                    Me("UDParamList") = value
                End Set
            End Property

            Public Property UDParamTag As String
                Get
                    Return GetValue(Of String)("UDParamTag")
                End Get
                Set(ByVal value As String)
                    Me("UDParamTag") = value
                End Set
            End Property

            Public Property ViewerList As String
                Get
                    Return GetValue(Of String)("ViewerList")
                End Get
                Set(ByVal value As String)
                    Me("ViewerList") = value
                End Set
            End Property

            Public Property nvDisplay As String
                Get
                    Return GetValue(Of String)("nvDisplay")
                End Get
                Set(ByVal value As String)
                    Me("nvDisplay") = value
                End Set
            End Property

            ''' <summary>
            ''' nvProcedure and nvTableName are plain text. The row does not check them against
            ''' anything, so whatever string is assigned is what gets stored.
            ''' </summary>
            Public Property nvProcedure As String
                Get
                    Return GetValue(Of String)("nvProcedure")
                End Get
                Set(ByVal value As String)
                    Me("nvProcedure") = value
                End Set
            End Property

            Public Property nvTableName As String
                Get
                    Return GetValue(Of String)("nvTableName")
                End Get
                Set(ByVal value As String)
                    Me("nvTableName") = value
                End Set
            End Property

            ''' <summary>
            ''' qRptType is a String, not an enum, so any value that fits in text is accepted.
            ''' </summary>
            Public Property qRptType As String
                Get
                    Return GetValue(Of String)("qRptType")
                End Get
                Set(ByVal value As String)
                    Me("qRptType") = value
                End Set
            End Property

            ''' <summary>
            ''' vaRptName and vaRptTitle are independent columns; assigning one never changes the
            ''' other.
            ''' </summary>
            Public Property vaRptName As String
                Get
                    Return GetValue(Of String)("vaRptName")
                End Get
                Set(ByVal value As String)
                    Me("vaRptName") = value
                End Set
            End Property

            Public Property vaRptTitle As String
                Get
                    Return GetValue(Of String)("vaRptTitle")
                End Get
                Set(ByVal value As String)
                    Me("vaRptTitle") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
