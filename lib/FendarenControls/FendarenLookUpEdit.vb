''' <summary>
''' The program's look-up editor. A screen loads its list when the combo button is pressed and
''' again for typed text (ClsFendarenLookUp routes both to QuickCMBLoad with the code table the
''' Tag names), so a value set from code may not be in the list yet: SetMyValue sets it anyway.
''' </summary>
Public Class FendarenLookUpEdit
    Inherits DevExpress.XtraEditors.LookUpEdit

    ''' <summary>
    ''' Whether the user may change the value (Properties.ReadOnly).
    ''' </summary>
    Public Property [ReadOnly] As Boolean
        Get
            Return Properties.ReadOnly
        End Get
        Set(ByVal value As Boolean)
            Properties.ReadOnly = value
        End Set
    End Property

    ''' <summary>
    ''' Sets EditValue. A value the list does not hold is added to it as a row of its own, with the
    ''' value as its text, so the editor shows it before the list is loaded. Nothing, DBNull and ""
    ''' are set as they are.
    ''' </summary>
    Public Sub SetMyValue(ByVal v_oValue As Object)
        If v_oValue Is Nothing OrElse IsDBNull(v_oValue) OrElse v_oValue.ToString = "" Then
            EditValue = v_oValue
            Exit Sub
        End If

        If Properties.GetDataSourceRowByKeyValue(v_oValue) Is Nothing Then
            Dim sValueMember As String = Properties.ValueMember
            Dim sDisplayMember As String = Properties.DisplayMember
            If sValueMember = "" Then sValueMember = "Code"
            If sDisplayMember = "" Then sDisplayMember = sValueMember

            Dim DT As DataTable = TryCast(Properties.DataSource, DataTable)
            If DT Is Nothing OrElse Not DT.Columns.Contains(sValueMember) OrElse Not DT.Columns.Contains(sDisplayMember) Then
                DT = New DataTable("LookUp")
                DT.Columns.Add(sValueMember, v_oValue.GetType)
                If sDisplayMember <> sValueMember Then DT.Columns.Add(sDisplayMember)
                Properties.ValueMember = sValueMember
                Properties.DisplayMember = sDisplayMember
                Properties.DataSource = DT
            End If

            Dim DR As DataRow = DT.NewRow
            DR(sValueMember) = v_oValue
            If sDisplayMember <> sValueMember Then DR(sDisplayMember) = v_oValue.ToString
            DT.Rows.Add(DR)
        End If

        EditValue = v_oValue
    End Sub

End Class
