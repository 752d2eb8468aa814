' Validates the edited row of GridView1 after each cell change and keeps BtnSave enabled only
' while every checked field is valid. Each field is tested with IsDate or IsNumeric, and the
' result sets or clears the error text on its column. Five fields are always checked; when proType
' is True, seven more are checked, and all twelve must pass. After validation, Amount is
' recalculated as PurchasePrice times UnitFaceValue. Pressing Escape syncs BtnSave with the grid's
' column errors again. Two helpers show or close the processing wait form and set its text.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Partial Public Class UcRPTransferInOut
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Grid validations"

    Private Sub GridView1_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        ' These flags stay False when proType is False, but they are read only inside proType
        ' branches.
        Dim bPurchaseDate As Boolean
        Dim bPurchaseYield As Boolean
        Dim bCost As Boolean
        Dim bProceed As Boolean
        Dim bAccIntrest As Boolean
        Dim bLCD As Boolean
        Dim bNCD As Boolean
        Try

            ' Column objects are looked up by field name for SetColumnError, while cell values are
            ' read through the gc column fields.
            Dim colAccDate As DevExpress.XtraGrid.Columns.GridColumn = CType(GridView1.Columns("AccDate"), DevExpress.XtraGrid.Columns.GridColumn)
            Dim colPurchasePrice As DevExpress.XtraGrid.Columns.GridColumn = CType(GridView1.Columns("PurchasePrice"), DevExpress.XtraGrid.Columns.GridColumn)
            Dim colUnitFaceValue As DevExpress.XtraGrid.Columns.GridColumn = CType(GridView1.Columns("UnitFaceValue"), DevExpress.XtraGrid.Columns.GridColumn)
            Dim colAmount As DevExpress.XtraGrid.Columns.GridColumn = CType(GridView1.Columns("Amount"), DevExpress.XtraGrid.Columns.GridColumn)
            Dim colExchangeRate As DevExpress.XtraGrid.Columns.GridColumn = CType(GridView1.Columns("ExchangeRate"), DevExpress.XtraGrid.Columns.GridColumn)
            Dim colPurchaseDate As DevExpress.XtraGrid.Columns.GridColumn = CType(GridView1.Columns("PurchaseDate"), DevExpress.XtraGrid.Columns.GridColumn)
            Dim colPurchaseYield As DevExpress.XtraGrid.Columns.GridColumn = CType(GridView1.Columns("PurchaseYield"), DevExpress.XtraGrid.Columns.GridColumn)
            Dim colCost As DevExpress.XtraGrid.Columns.GridColumn = CType(GridView1.Columns("Cost"), DevExpress.XtraGrid.Columns.GridColumn)
            Dim colProceed As DevExpress.XtraGrid.Columns.GridColumn = CType(GridView1.Columns("Proceed"), DevExpress.XtraGrid.Columns.GridColumn)
            Dim colAccruedInterest As DevExpress.XtraGrid.Columns.GridColumn = CType(GridView1.Columns("AccruedInterest"), DevExpress.XtraGrid.Columns.GridColumn)
            Dim colLCD As DevExpress.XtraGrid.Columns.GridColumn = CType(GridView1.Columns("LCD"), DevExpress.XtraGrid.Columns.GridColumn)
            Dim colNCD As DevExpress.XtraGrid.Columns.GridColumn = CType(GridView1.Columns("NCD"), DevExpress.XtraGrid.Columns.GridColumn)

            If proType Then
                ' IsDate and IsNumeric return False for an empty or DBNull cell, so a blank field
                ' is flagged the same as bad text.
                bPurchaseDate = IsDate(GridView1.GetRowCellValue(e.RowHandle, gcPurchaseDate))
                bPurchaseYield = IsNumeric(GridView1.GetRowCellValue(e.RowHandle, gcPurchaseYieldPerc))
                bCost = IsNumeric(GridView1.GetRowCellValue(e.RowHandle, gcCost))
                bProceed = IsNumeric(GridView1.GetRowCellValue(e.RowHandle, gcProceed))
                bAccIntrest = IsNumeric(GridView1.GetRowCellValue(e.RowHandle, gcAccruedInterest))
                bLCD = IsDate(GridView1.GetRowCellValue(e.RowHandle, gcLCD))
                bNCD = IsDate(GridView1.GetRowCellValue(e.RowHandle, gcNCD))

                If bPurchaseDate = False Then
                    GridView1.SetColumnError(colPurchaseDate, MYLanguage.Str_InvalidDate)
                Else
                    ' Setting an empty string removes the error for that column.
                    GridView1.SetColumnError(colPurchaseDate, "")
                End If

                If bPurchaseYield = False Then
                    GridView1.SetColumnError(colPurchaseYield, MYLanguage.Str_Invalidvalue)
                Else
                    GridView1.SetColumnError(colPurchaseYield, "")
                End If

                If bCost = False Then
                    GridView1.SetColumnError(colCost, MYLanguage.Str_Invalidvalue)
                Else
                    GridView1.SetColumnError(colCost, "")
                End If

                If bProceed = False Then
                    GridView1.SetColumnError(colProceed, MYLanguage.Str_Invalidvalue)
                Else
                    GridView1.SetColumnError(colProceed, "")
                End If

                If bAccIntrest = False Then
                    GridView1.SetColumnError(colAccruedInterest, MYLanguage.Str_Invalidvalue)
                Else
                    GridView1.SetColumnError(colAccruedInterest, "")
                End If

                If bLCD = False Then
                    GridView1.SetColumnError(colLCD, MYLanguage.Str_InvalidDate)
                Else
                    GridView1.SetColumnError(colLCD, "")
                End If

                If bNCD = False Then
                    GridView1.SetColumnError(colNCD, MYLanguage.Str_InvalidDate)
                Else
                    GridView1.SetColumnError(colNCD, "")
                End If

            End If

            ' These five fields are checked whatever proType is.
            Dim bAccDate As Boolean = IsDate(GridView1.GetRowCellValue(e.RowHandle, gcAccDate))
            Dim bPurchasePrice As Boolean = IsNumeric(GridView1.GetRowCellValue(e.RowHandle, gcPurchasePrice))
            Dim bUnitFace As Boolean = IsNumeric(GridView1.GetRowCellValue(e.RowHandle, gcUnitFaceValue))
            Dim bAmount As Boolean = IsNumeric(GridView1.GetRowCellValue(e.RowHandle, gccAmount))
            Dim bXRate As Boolean = IsNumeric(GridView1.GetRowCellValue(e.RowHandle, gcExchangeRate))

            If bAccDate = False Then
                GridView1.SetColumnError(colAccDate, MYLanguage.Str_InvalidDate)
            Else
                GridView1.SetColumnError(colAccDate, "")
            End If

            If bPurchasePrice = False Then
                GridView1.SetColumnError(colPurchasePrice, MYLanguage.Str_Invalidvalue)
            Else
                GridView1.SetColumnError(colPurchasePrice, "")
            End If

            If bUnitFace = False Then
                GridView1.SetColumnError(colUnitFaceValue, MYLanguage.Str_Invalidvalue)
            Else
                GridView1.SetColumnError(colUnitFaceValue, "")
            End If

            If bAmount = False Then
                GridView1.SetColumnError(colAmount, MYLanguage.Str_Invalidvalue)
            Else
                GridView1.SetColumnError(colAmount, "")
            End If

            If bXRate = False Then
                GridView1.SetColumnError(colExchangeRate, MYLanguage.Str_Invalidvalue)
            Else
                GridView1.SetColumnError(colExchangeRate, "")
            End If


            If proType Then
                ' With the And operator every flag is evaluated, and a single False disables
                ' saving; for example, a valid row whose NCD is blank leaves BtnSave off.
                If bPurchaseDate = True And bPurchaseYield = True And bCost = True And bProceed = True And bAccIntrest = True And bLCD = True And bNCD = True And bAccDate = True And bPurchasePrice = True And bUnitFace = True And bAmount = True And bXRate = True Then
                    BtnSave.Enabled = True

                Else
                    BtnSave.Enabled = False

                End If

            Else
                ' Without proType, only the five always-checked fields decide the button.
                If bAccDate = True And bPurchasePrice = True And bUnitFace = True And bAmount = True And bXRate = True Then
                    BtnSave.Enabled = True

                Else
                    BtnSave.Enabled = False

                End If

            End If


            ' A DBNull or non-numeric cell makes this conversion throw, and control goes to the
            ' catch, so Amount is not recalculated for that edit.
            Dim pp As Double = CType(GridView1.GetRowCellValue(e.RowHandle, gcPurchasePrice), Double)
            Dim uF As Double = CType(GridView1.GetRowCellValue(e.RowHandle, gcUnitFaceValue), Double)
            Dim res As Double
            ' For example, PurchasePrice 98.5 and UnitFaceValue 1000 give Amount 98500; if either
            ' is 0, Amount is set to 0 instead.
            If pp <> 0 And uF <> 0 Then
                res = pp * uF
                Dim summaryRowIndex As Integer = GridView1.GetFocusedDataSourceRowIndex

                Select Case e.Column.FieldName
                    ' Amount is written only when the edited column is UnitFaceValue or
                    ' PurchasePrice. The write raises CellValueChanged again for Amount, which
                    ' revalidates the row but matches no case here, so it does not repeat.
                    Case "UnitFaceValue", "PurchasePrice"
                        GridView1.SetRowCellValue(e.RowHandle, "Amount", res)
                End Select
            Else
                Dim summaryRowIndex As Integer = GridView1.GetFocusedDataSourceRowIndex
                Select Case e.Column.FieldName
                    Case "UnitFaceValue", "PurchasePrice"
                        GridView1.SetRowCellValue(e.RowHandle, "Amount", 0)
                End Select
            End If


        Catch ex As Exception
            ' The exception policy decides whether the error is rethrown or only handled.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Escape cancels the current edit without a CellValueChanged, so the button is reset from
    ''' whether any column still has an error.
    ''' </summary>
    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        Try

            If e.KeyCode = Keys.Escape Then
                BtnSave.Enabled = Not GridView1.HasColumnErrors
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Any open wait form is closed first, so True shows exactly one new processing form and False
    ''' only closes it. The False argument keeps CloseForm from throwing when no form is open.
    ''' </summary>
    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try

            If bCaption = True Then
                SplashScreenManager.CloseForm(False)
                SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                SplashScreenManager.CloseForm(False)
            End If


        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try
            SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            ' The description always ends in " Please wait..."; with the default empty
            ' description, the text is just " Please wait..." with a leading space.
            SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub
End Class
