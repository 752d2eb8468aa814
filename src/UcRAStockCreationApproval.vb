''' <summary>
''' A user control that lists stock records and lets the user approve one. When the control loads,
''' it applies localized captions and tooltips, then binds the grid to the table from
''' GetSecurityByInactive99. The Refresh button repeats that load. Approve reads qStockCode from the
''' focused row and asks for confirmation. It then fetches that record by code, sets Inactive to 0
''' on the first row, saves the table through AddGeneralSecurity and reloads the list. Each handler
''' passes exceptions to ExceptionPolicy under "PresentationPolicy" and rethrows only when the
''' policy asks for it.
''' </summary>
Public Class UcRAStockCreationApproval

#Region " Local Method "

    Private Sub ApplyUIText()
        BtnRefresh.Text = MainMdl.MYLanguage.Btn_Refresh
        BtnApprove.Text = MainMdl.MYLanguage.Btn_Approve
        GcList.Text = MainMdl.MYLanguage.Hdr_StockCreationApprovalList
        LblTitle.Text = MainMdl.MYLanguage.Hdr_StockCreationApproval


        GvColqStockCode.Caption = MainMdl.MYLanguage.Col_StockCode
        GvColStockName.Caption = MainMdl.MYLanguage.Col_StockName
        GvColDescription.Caption = MainMdl.MYLanguage.Col_Description
        GvColqProductType.Caption = MainMdl.MYLanguage.Col_ProductType
        GvColqAssetClass.Caption = MainMdl.MYLanguage.Col_AssetClass
        GvColStockCurrency.Caption = MainMdl.MYLanguage.Col_StockCurrency
        GvColqCountryID.Caption = MainMdl.MYLanguage.Col_CountryID
        GvColStockCycle.Caption = MainMdl.MYLanguage.Col_Cycle
        GvColIslamicFlag.Caption = MainMdl.MYLanguage.Col_IslamicFlag
        GvColKeyInBy.Caption = MainMdl.MYLanguage.Col_KeyInBy

        BtnRefresh.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_Refresh, MainMdl.MYLanguage.Stc_Refresh)
        BtnApprove.SuperTip = GetSuperTips(MainMdl.MYLanguage.Stt_Approved, MainMdl.MYLanguage.Stc_Approval)
    End Sub


    Private Sub LoadStockList()
        Try
            ' The new empty table is replaced at once by the service result, so only the returned
            ' table is ever bound.
            Dim _objGeneralSecurity As New FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable
            _objGeneralSecurity = FendarenServiceRef.FendarenServices.SDFTranService.GetSecurityByInactive99()
            ' Clearing DataSource first drops the previous binding before the fresh table is
            ' attached.
            GridControl.DataSource = Nothing
            GridControl.DataSource = _objGeneralSecurity

            ' Column widths are fitted after binding so they match the newly loaded data.
            GridView.BestFitColumns()
        Catch ex As Exception
            ' When HandleException returns False, the exception is swallowed here and the grid
            ' keeps whatever it last showed.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region


    Private Sub UcRAStockCreationApproval_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ApplyUIText()
            LoadStockList()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        Try
            LoadStockList()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnApprove_Click(sender As Object, e As EventArgs) Handles BtnApprove.Click
        Try
            ' With no focused row, such as in an empty grid, GetDataRow gives Nothing and the
            ' approval ends quietly.
            Dim _Row As DataRow = GridView.GetDataRow(GridView.FocusedRowHandle)
            If _Row Is Nothing Then
                Exit Sub
            End If
            Dim _Stockcode As String = _Row("qStockCode").ToString()

            If MessageBox.Show(MainMdl.MYLanguage.Str_ConfirmApproveStockCreation & _Stockcode & "?", MainMdl.MYLanguage.Str_Approval, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Dim _objGeneralSecurity As New FendarenServiceRef.RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable

                _objGeneralSecurity = FendarenServiceRef.FendarenServices.SDFTranService.GetSecurityByStockCode(_Stockcode)
                ' If the lookup by code returns no rows, nothing is saved and no success message
                ' appears, but the list is still reloaded below.
                If _objGeneralSecurity.Rows.Count > 0 Then
                    ' Only the first returned row is changed, and the whole table goes back to
                    ' AddGeneralSecurity.
                    _objGeneralSecurity(0).Inactive = 0

                    FendarenServiceRef.FendarenServices.SDFTranService.AddGeneralSecurity(_objGeneralSecurity)

                    MessageBox.Show(MainMdl.MYLanguage.Str_StockCreationApproved, MainMdl.MYLanguage.Str_Save, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                LoadStockList()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
