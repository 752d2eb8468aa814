' Stand-in for the _Limit_FundGrpLimitType table of the typed dataset dsSDFCompliance (RS_SDFCompliance service reference).
Namespace RS_SDFCompliance
    Partial Public Class dsSDFCompliance

        ''' <summary>
        ''' Typed table with the widest mix of column types in this set, with Decimal, Double, Int32
        ''' and Boolean columns alongside strings; its constructor sets no key.
        ''' </summary>
        Public Class _Limit_FundGrpLimitTypeDataTable
            Inherits FendarenDataTable(Of _Limit_FundGrpLimitTypeRow)

            Public Sub New()
                ' Fourteen columns as name/type pairs. Limit_MIN, Limit_MAX and ThresHold are
                ' Decimal, DenoUDV is Double, LimitClass is Int32, ActiveFlag and NonStandardFlag
                ' are Boolean, KeyInDate is DateTime, and the remaining six are String. Each
                ' property's type must match its column here, since the getters ask GetValue for
                ' that exact type.
                MyBase.New("_Limit_FundGrpLimitType", "LimitType", GetType(String), "Limit_MIN", GetType(Decimal), "Limit_MAX", GetType(Decimal), "ThresHold", GetType(Decimal), "ValueField", GetType(String), "Denominator", GetType(String), "DenoUDV", GetType(Double), "ActiveFlag", GetType(Boolean), "LimitClass", GetType(Int32), "qEcoViewCode", GetType(String), "NonStandardFlag", GetType(Boolean), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String), "qFundGrpCode", GetType(String))
            End Sub

            Public Function New_Limit_FundGrpLimitTypeRow() As _Limit_FundGrpLimitTypeRow
                Return CType(NewRow(), _Limit_FundGrpLimitTypeRow)
            End Function
        End Class

        ''' <summary>
        ''' Thin accessors over the row's columns; properties are listed in name order, which does
        ''' not change the column positions set by the constructor.
        ''' </summary>
        Public Class _Limit_FundGrpLimitTypeRow
            Inherits FendarenDataRow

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
            ''' DenoUDV is the only Double column, so it holds binary floating point: 0.1 is stored
            ''' as the nearest Double, not exactly, and a Decimal assigned here is converted to
            ''' Double first.
            ''' </summary>
            Public Property DenoUDV As Double
                Get
                    Return GetValue(Of Double)("DenoUDV")
                End Get
                Set(ByVal value As Double)
                    Me("DenoUDV") = value
                End Set
            End Property

            Public Property Denominator As String
                Get
                    Return GetValue(Of String)("Denominator")
                End Get
                Set(ByVal value As String)
                    Me("Denominator") = value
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
            ''' Integer is VB's name for Int32, the type declared for LimitClass.
            ''' </summary>
            Public Property LimitClass As Integer
                Get
                    Return GetValue(Of Integer)("LimitClass")
                End Get
                Set(ByVal value As Integer)
                    Me("LimitClass") = value
                End Set
            End Property

            Public Property LimitType As String
                Get
                    Return GetValue(Of String)("LimitType")
                End Get
                Set(ByVal value As String)
                    Me("LimitType") = value
                End Set
            End Property

            ''' <summary>
            ''' Limit_MAX and Limit_MIN are set independently and neither setter compares them, so a
            ''' MIN of 10 with a MAX of 5 is stored as given.
            ''' </summary>
            Public Property Limit_MAX As Decimal
                Get
                    Return GetValue(Of Decimal)("Limit_MAX")
                End Get
                Set(ByVal value As Decimal)
                    Me("Limit_MAX") = value
                End Set
            End Property

            Public Property Limit_MIN As Decimal
                Get
                    Return GetValue(Of Decimal)("Limit_MIN")
                End Get
                Set(ByVal value As Decimal)
                    Me("Limit_MIN") = value
                End Set
            End Property

            ''' <summary>
            ''' NonStandardFlag is a separate Boolean from ActiveFlag, and the row does not relate
            ''' the two.
            ''' </summary>
            Public Property NonStandardFlag As Boolean
                Get
                    Return GetValue(Of Boolean)("NonStandardFlag")
                End Get
                Set(ByVal value As Boolean)
                    Me("NonStandardFlag") = value
                End Set
            End Property

            ''' <summary>
            ''' The literal keeps the capital H of ThresHold; it must match the constructor's
            ''' spelling exactly in both getter and setter.
            ''' </summary>
            Public Property ThresHold As Decimal
                Get
                    Return GetValue(Of Decimal)("ThresHold")
                End Get
                Set(ByVal value As Decimal)
                    Me("ThresHold") = value
                End Set
            End Property

            ''' <summary>
            ''' ValueField and Denominator are String columns, unlike the numeric limit columns, and
            ''' the row stores any text in them.
            ''' </summary>
            Public Property ValueField As String
                Get
                    Return GetValue(Of String)("ValueField")
                End Get
                Set(ByVal value As String)
                    Me("ValueField") = value
                End Set
            End Property

            Public Property qEcoViewCode As String
                Get
                    Return GetValue(Of String)("qEcoViewCode")
                End Get
                Set(ByVal value As String)
                    Me("qEcoViewCode") = value
                End Set
            End Property

            ''' <summary>
            ''' qFundGrpCode is the last column declared and shares its literal with the
            ''' _Limit_FundGrpAssignSdf table.
            ''' </summary>
            Public Property qFundGrpCode As String
                Get
                    Return GetValue(Of String)("qFundGrpCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundGrpCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
