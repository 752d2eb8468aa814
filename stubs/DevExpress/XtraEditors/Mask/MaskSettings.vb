' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Mask.MaskSettings (the newer form of mask settings, kept by name).
Namespace DevExpress.XtraEditors.Mask
    Public Class MaskSettings
        Private ReadOnly m_values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Public Sub [Set](name As String, value As Object)
            m_values(name) = value
        End Sub
        Public Function [Get](name As String) As Object
            Dim v As Object = Nothing
            m_values.TryGetValue(name, v)
            Return v
        End Function
        Public Property MaskExpression As String
            Get
                Return If(TryCast([Get]("mask"), String), "")
            End Get
            Set(value As String)
                [Set]("mask", value)
            End Set
        End Property
        ' True when a numeric mask manager was chosen.
        Public ReadOnly Property IsNumeric As Boolean
            Get
                Return Object.Equals([Get]("MaskManagerType"), GetType(DevExpress.Data.Mask.NumericMaskManager))
            End Get
        End Property
        Public ReadOnly Property IsDateTime As Boolean
            Get
                Return Object.Equals([Get]("MaskManagerType"), GetType(DevExpress.Data.Mask.DateTimeMaskManager))
            End Get
        End Property
    End Class
End Namespace
