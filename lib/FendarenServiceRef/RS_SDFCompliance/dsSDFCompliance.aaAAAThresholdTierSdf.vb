' Stand-in for the aaAAAThresholdTierSdf table of the typed dataset dsSDFCompliance (RS_SDFCompliance service reference).
Namespace RS_SDFCompliance
    Partial Public Class dsSDFCompliance

        ''' <summary>
        ''' Typed table of six columns: a String tier id, a Decimal amount, two Booleans, a DateTime
        ''' and a String.
        ''' </summary>
        Public Class aaAAAThresholdTierSdfDataTable
            Inherits FendarenDataTable(Of aaAAAThresholdTierSdfRow)

            Public Sub New()
                ' The two Boolean columns, TriggerFlag and ActiveFlag, are declared side by side.
                ' Each property names its own column, so swapping the strings would silently
                ' exchange them.
                MyBase.New("aaAAAThresholdTierSdf", "qTierID", GetType(String), "Amount", GetType(Decimal), "TriggerFlag", GetType(Boolean), "ActiveFlag", GetType(Boolean), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String))
            End Sub

            ''' <summary>
            ''' Like the other factories, this is named New plus the table name. It returns a typed
            ''' row, not yet in the table, cast to the row class.
            ''' </summary>
            Public Function NewaaAAAThresholdTierSdfRow() As aaAAAThresholdTierSdfRow
                Return CType(NewRow(), aaAAAThresholdTierSdfRow)
            End Function
        End Class

        Public Class aaAAAThresholdTierSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Only this assembly may call this constructor, passing the builder the table
            ''' supplies.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property ActiveFlag As Boolean
                Get
                    Return GetValue(Of Boolean)("ActiveFlag")
                End Get
                Set(ByVal value As Boolean)
                    Me("ActiveFlag") = value
                End Set
            End Property

            ''' <summary>
            ''' Amount is Decimal. Assigning Nothing stores 0, and no sign or range check is
            ''' applied, so -500 is accepted as it is.
            ''' </summary>
            Public Property Amount As Decimal
                Get
                    Return GetValue(Of Decimal)("Amount")
                End Get
                Set(ByVal value As Decimal)
                    Me("Amount") = value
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
            ''' In this Boolean setter, Nothing becomes False, the same as an explicit False.
            ''' </summary>
            Public Property TriggerFlag As Boolean
                Get
                    Return GetValue(Of Boolean)("TriggerFlag")
                End Get
                Set(ByVal value As Boolean)
                    Me("TriggerFlag") = value
                End Set
            End Property

            Public Property qTierID As String
                Get
                    Return GetValue(Of String)("qTierID")
                End Get
                Set(ByVal value As String)
                    Me("qTierID") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
