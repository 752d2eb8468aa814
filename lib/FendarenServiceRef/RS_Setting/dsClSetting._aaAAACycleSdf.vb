' Stand-in for the _aaAAACycleSdf table of the typed dataset dsClSetting (RS_Setting service reference).
Namespace RS_Setting
    Partial Public Class dsClSetting

        Public Class _aaAAACycleSdfDataTable
            Inherits FendarenDataTable(Of _aaAAACycleSdfRow)

            Public Sub New()
                MyBase.New("_aaAAACycleSdf", "qCycle", GetType(Int32), "Description", GetType(String))
                SetPrimaryKey("qCycle")
            End Sub

            Public Function New_aaAAACycleSdfRow() As _aaAAACycleSdfRow
                Return CType(NewRow(), _aaAAACycleSdfRow)
            End Function
        End Class

        Public Class _aaAAACycleSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property qCycle As Integer
                Get
                    Return GetValue(Of Integer)("qCycle")
                End Get
                Set(ByVal value As Integer)
                    Me("qCycle") = value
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
        End Class

    End Class
End Namespace
