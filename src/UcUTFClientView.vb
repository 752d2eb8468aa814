' A user control for looking up a client: it loads principal, product-type and fund lookups on
' demand and shows the principal's details and latest transaction. It also lists fund positions in
' a two-level grid and records service calls. The search button clears the client panel, fills the
' labels from two service queries and then rebuilds the grid through loadClientView.
' Double-clicking a detail row opens a transaction dialog for that row. Save writes one service
' row and clears only the service fields. Every handler sends exceptions to the
' "PresentationPolicy" handler and rethrows only when that policy returns True.
Imports DevExpress.XtraEditors.Controls
Imports FendarenControls
Imports FendarenMultilingual
Imports FendarenServiceRef

Public Class UcUTFClientView
    ''' <summary>
    ''' The business date is fetched once when the control is created, so every grid listing during
    ''' the control's lifetime uses this same date.
    ''' </summary>
    Private HistoryDt As DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' This is replaced with a fresh DataSet on each loadClientView call, because a DataTable can
    ''' belong to only one DataSet at a time.
    ''' </summary>
    Private DS As New DataSet
    Private keyColumn As DataColumn
    Private keyClientCodeColumn As DataColumn
    Private Sub ApplyUIText()
        With MYLanguage
            Me.grpPrincipalDetail.Text = .Str_PrincipalDetail
            Me.grpcEnquiryData.Text = .Stt_Enquiry
            Me.grpcServiceDetail.Text = .Str_ServiceDetail
            Me.LblClientView.Text = .Hdr_ClientView
            Me.LblClientViewEnquiry.Text = .Hdr_ClientViewEnquiry
            Me.StrLastTransaction.Text = .Str_LastTransaction

            'Button
            Me.btnSave.Text = .Btn_Save
            Me.btnReset.Text = .Btn_Reset

            'Label
            Me.LblPrincipalCode.Text = .Lbl_Principal 'Re-use the caption because the cmb also have principal controls.
            Me.LblPrincipalCodeN.Text = .Lbl_Principal
            Me.LblFundN.Text = .Lbl_FundCode
            Me.LblCaller.Text = .Lbl_Caller
            Me.LblType.Text = .Lbl_Type
            Me.LblActionRequired.Text = .Lbl_ActionRequired
            Me.LblRemarks.Text = .Lbl_Remarks
            Me.LblPrincipalNameN.Text = .Lbl_PrincipalName
            Me.LblPrincipalTypeN.Text = .Lbl_PrincipalType
            Me.LblFendarenN.Text = .Lbl_Fendaren
            Me.LblAccInceptionDateN.Text = .Lbl_AccInceptionDate
            Me.StrLastTransaction.Text = .Lbl_LastTransaction
            Me.LblDateN.Text = .Lbl_Date
            Me.LblStockN.Text = .Lbl_StockCode
            Me.LblUnitN.Text = .Lbl_Units
            Me.LblProductType.Text = .Lbl_ProductType
            Me.LblFundCode.Text = .Lbl_FundCode
        End With
    End Sub
    Sub New()
        InitializeComponent()
        ' Captions are applied before the handlers are wired, so no lookup loads while the
        ' designer's default texts are still showing.
        ApplyUIText()
        ' All three lookups share the same two handlers, which tell the controls apart by control
        ' name in LoadCmb.
        AddHandler CmbPrincipalCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbPrincipalCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        AddHandler CmbFundCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbProductType.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbProductType.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
    End Sub
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the ellipsis button triggers a load, so the list is fetched when the user asks
            ' for it rather than when the control is created.
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCmb(CType(sender, DevExpress.XtraEditors.LookUpEdit))
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If Not sender.Text Is Nothing Then

                ' The typed text becomes the filter key, so entering a value the list does not yet
                ' contain reloads the list narrowed to that text and reopens it.
                LoadCmb(CType(sender, DevExpress.XtraEditors.LookUpEdit), sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub CmbControl_Spin(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        Try
            e.Handled = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Public Sub LoadCmb(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = "")
        Try
            ' The lookup is chosen by the control's Name, so renaming a control in the designer
            ' silently stops it from loading.
            Select Case v_ObjCmb.Name
                Case "CmbPrincipalCode"
                    ModClientUtility.QuickCMBLoad("AMLAPRINCIPALSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CmbProductType"
                    Dim dt As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                    Dim p_sFldValueLst As String
                    Dim p_sDataDescLst As String
                    Dim p_sDataWidthLst As String
                    ' The three locals are never assigned before these checks, so Len returns 0
                    ' and the default field, caption and width lists are always used.
                    If Len(p_sFldValueLst) = 0 Then p_sFldValueLst = "qProductType|ProductTypeDesc"
                    If Len(p_sDataDescLst) = 0 Then p_sDataDescLst = "Type | Description"
                    If Len(p_sDataWidthLst) = 0 Then p_sDataWidthLst = "100|250"
                    dt = FendarenServices.UtilityService.GetLookUpData(p_sFldValueLst, "aaAAAProductTypeSdf", v_sKey, Nothing, Nothing, Nothing)
                    Dim dr As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow
                    dr = dt.NewGeneralLookUpRow
                    ' A row with the value "%%" and the caption ALL is appended after the fetched
                    ' rows. It is the same value loadClientView passes for its unfiltered fund and
                    ' stock arguments.
                    dr("qProductType") = "%%"
                    dr("ProductTypeDesc") = "ALL"
                    dt.Rows.Add(dr)
                    ' The pipe-separated lists line up by position: column qProductType is shown
                    ' as "Type" at width 100, and ProductTypeDesc as "Description" at width 250.
                    SetCMB(v_ObjCmb, dt, p_sFldValueLst, p_sDataDescLst, p_sDataWidthLst, 0, 0)

                Case "CmbFundCode"
                    ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Public Sub resetServiceDetail()
        Try
            txtCaller.Text = ""
            cmbType.SelectedIndex = -1
            cmbActionRequired.SelectedIndex = -1
            txtRemarks.Text = ""
            ' Principal and product type are left alone so the user can log another call for the
            ' same client.
            CmbFundCode.SetMyValue("")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try
    End Sub

    Public Sub resetClientDetail()
        Try
            lblPrincipalNameD.Text = "-"
            LblPrincipalCodeD.Text = "-"
            LblPrincipalTypeD.Text = "-"
            lblFendarenD.Text = "-"
            lblAccInceptionD.Text = "-"
            lblUnitD.Text = "-"
            LblStockD.Text = "-"
            lblDateD.Text = "-"
            LblFundD.Text = "-"
            lblUnitD.Text = "-"

            cmbActionRequired.EditValue = ""
            cmbType.EditValue = ""

            ' Clearing the grid's source here means a failed search leaves an empty grid rather
            ' than the previous client's rows.
            grpEnquiry.DataSource = Nothing
            txtRemarks.Text = ""
            txtCaller.Text = ""
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            resetClientDetail()

            Dim AmlaPrincipalDt = New RS_SDFTran.dsSDFTran.aaAAAAmlaPrincipalSdfDataTable
            ' Both queries use the trimmed display text of the combos, while loadClientView uses
            ' their EditValue instead.
            AmlaPrincipalDt = FendarenServices.SDFTranService.GetAmlaPrincipalByPrincipal(Trim(CmbPrincipalCode.Text))

            Dim ClientViewDt = New RS_Transaction.DsProGenBo.BoAAAPositionTrnDataTable
            ClientViewDt = FendarenServices.TransactionService.GetLstTrnByProductTypeNPrincipal(Trim(CmbProductType.Text), Trim(CmbPrincipalCode.Text))

            If AmlaPrincipalDt.Rows.Count > 0 Then
                ' Each row overwrites the same labels, so if several principal rows come back, the
                ' last one is what is shown.
                For Each r As RS_SDFTran.dsSDFTran.aaAAAAmlaPrincipalSdfRow In AmlaPrincipalDt
                    ' Only the exact text "Corporate" shows the corporate name; any other
                    ' principal type shows the first name.
                    If r.PrincipalType = "Corporate" Then
                        lblPrincipalNameD.Text = r.CorporateName
                    Else
                        lblPrincipalNameD.Text = r.Firstname
                    End If
                    LblPrincipalCodeD.Text = r.Principal
                    LblPrincipalTypeD.Text = r.PrincipalType
                    lblFendarenD.Text = r.Risk
                    lblAccInceptionD.Text = r.InceptionDate
                Next
            End If

            If ClientViewDt.Rows.Count > 0 Then
                ' Only the first returned transaction is shown. For example, a UnitFaceValue of
                ' 12345.6 formatted with N0 displays as 12,346 with the current culture's group
                ' separator.
                lblDateD.Text = ClientViewDt(0).AccDate.ToLongDateString
                LblFundD.Text = ClientViewDt(0).qFundCode
                LblStockD.Text = ClientViewDt(0).qStockCode
                lblUnitD.Text = ClientViewDt(0).UnitFaceValue.ToString("N0")
            End If

            ' The grid is always rebuilt with every fund, whatever fund is chosen in the service
            ' panel.
            loadClientView("%%")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    Private Sub gGrdStockListing_DoubleClick(sender As Object, e As EventArgs) Handles GrdStockListing.DoubleClick
        Try
            ' A focused row handle below zero means no data row is focused, for example a group
            ' row, so the double-click is ignored.
            If sender.FocusedRowHandle > -1 Then
                Dim FundCode As String = sender.GetDataRow(sender.FocusedRowHandle).item("FundCode")
                Dim StockCode As String = sender.GetDataRow(sender.FocusedRowHandle).item("StockCode")
                Dim AgentCode As String = sender.GetDataRow(sender.FocusedRowHandle).item("AgentCode")
                Dim f As New FormClientViewTran()
                f.SetAgentCode(AgentCode)
                f.SetFundCode(FundCode)
                f.SetStockCode(StockCode)
                ' The product code passed is the combo's display text, not its EditValue.
                f.SetProductCode(CmbProductType.Text)
                f.ShowDialog()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Sub loadClientView(sFundCode As String)
        Try

            ' An empty fund code is widened to "%%", the value the control uses elsewhere for
            ' "all".
            If sFundCode = "" Then
                sFundCode = "%%"
            End If
            DS = New DataSet
            grpEnquiry.DataSource = Nothing

            Dim ClientViewDtParent = New RS_Transaction.DsProGenBo.sp_ClientViewListingDataTable
            ' The last argument selects the listing level: 1 gives the parent rows for all funds,
            ' and 2 gives the child rows filtered by sFundCode.
            ClientViewDtParent = FendarenServices.TransactionService.GetClientViewListing(HistoryDt, "%%", "%%", CmbPrincipalCode.EditValue, CmbProductType.EditValue, 1)

            Dim ClientViewDtChild = New RS_Transaction.DsProGenBo.sp_ClientViewListingDataTable
            ClientViewDtChild = FendarenServices.TransactionService.GetClientViewListing(HistoryDt, sFundCode, "%%", CmbPrincipalCode.EditValue, CmbProductType.EditValue, 2)

            ClientViewDtParent.TableName = "DTAcc"
            ClientViewDtChild.TableName = "DTRelatedTrans"

            keyColumn = ClientViewDtParent.Columns("FundCode")
            Dim RelatedkeyColumn As DataColumn = ClientViewDtChild.Columns("FundCode")

            DS.Tables.Add(ClientViewDtParent)
            DS.Tables.Add(ClientViewDtChild)

            ' By default, adding the relation also creates constraints. Parent FundCode values
            ' must be unique and each child FundCode must appear among the parents, otherwise Add
            ' throws and the handler below receives the exception.
            DS.Relations.Add("BoAAAPositionMstHst", keyColumn, RelatedkeyColumn)

            grpEnquiry.DataSource = ClientViewDtParent
            ' The level-tree node name must match the relation name for the grid to show child
            ' rows under each fund. The check keeps repeated searches from adding the node a
            ' second time.
            If grpEnquiry.LevelTree.Nodes("BoAAAPositionMstHst") Is Nothing Then
                grpEnquiry.LevelTree.Nodes.Add("BoAAAPositionMstHst", GrdStockListing)
            End If
            GrdStockListing.ViewCaption = "Stock By Fund History"
            GrdStockListing.OptionsView.ShowGroupPanel = True
            ' The grid is forced to build its views before BestFitColumns, so column widths are
            ' measured against the newly bound data.
            grpEnquiry.ForceInitialize()
            GrdStockListing.OptionsBehavior.Editable = False


            GrdStockListing.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try


            ' In Visual Basic, comparing a string to Nothing treats Nothing as an empty string, so
            ' a blank or all-space fund code ends the save without any message.
            If Trim(CmbFundCode.Text) = Nothing Then Exit Sub
            Dim ServiceViewDt = New RS_Transaction.DsProGenBo.aaServiceViewDataTable
            Dim ServiceViewDr = ServiceViewDt.NewaaServiceViewRow
            ServiceViewDr.qFundCode = CmbFundCode.Text
            ServiceViewDr.Caller = txtCaller.Text
            ServiceViewDr.Type = cmbType.Text
            ' Only the first list entry counts as True; any other entry, and no selection (-1),
            ' saves False.
            ServiceViewDr.ActionRequired = IIf(cmbActionRequired.SelectedIndex = 0, True, False)
            ServiceViewDr.Remarks = txtRemarks.Text
            ServiceViewDr.ServiceDate = Date.Now
            ServiceViewDt.Rows.Add(ServiceViewDr)
            ' The service date is taken from the local clock when saving, not from the business
            ' date held in HistoryDt.
            FendarenServices.TransactionService.UpdateServiceView(ServiceViewDt)
            MessageBox.Show("Service Saved", "Save", MessageBoxButtons.OK, MessageBoxIcon.Information)

            resetServiceDetail()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        Try
            ' Reset clears the two search lookups and the service fields but leaves the client
            ' labels and grid as they are. Those are cleared only by the next search.
            CmbPrincipalCode.SetMyValue("")
            CmbProductType.SetMyValue("")
            resetServiceDetail()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
