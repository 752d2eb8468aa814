' Copies a set of underlying controls onto a new tab and drives the controls on those tabs: adding
' or closing tabs, on-demand lookup lists and the strike check boxes. DuplicateControls walks a
' control tree recursively, builds a fresh editor for each supported type and renames it by
' replacing the last character of the original name with the tab number. Later handlers rely on
' that naming to find a tab's controls by base name plus number. The form field iNoUL counts the
' underlying tabs and must equal the index of the last tab page, because adding, closing and
' selecting tabs all index TabPages with it.
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef
Imports ObreRo.ModClientUtility
Imports FendarenServiceRef.RS_UtilityService
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraTab
Imports DevExpress.Utils
Imports DevExpress.XtraLayout
Imports FendarenCommonLib

Partial Public Class FormDevEvtNUnderlyingSdf
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Recreates each control in originalControls under newParentControl, giving every copy the tab
    ''' number v_iTab as its name suffix. Values are mostly reset rather than copied, so the new
    ''' underlying starts blank apart from layout, lists and the few fields kept below. Controls of
    ''' any type not matched below are not copied.
    ''' </summary>
    Private Sub DuplicateControls(originalControls As Control.ControlCollection, newParentControl As Control, v_iTab As Integer)
        For Each originalControl As Control In originalControls
            Dim newControl As Control = Nothing

            ' Order of the branches matters: ComboBoxEdit and MemoEdit derive from TextEdit and
            ' GroupControl derives from PanelControl, so the more specific type must be tested
            ' first or it would be rebuilt as its base editor.
            If TypeOf originalControl Is FendarenControls.FendarenLookUpEdit Then
                ' Handle lookup controls by copying properties
                Dim originalLookUpCmb As FendarenControls.FendarenLookUpEdit = DirectCast(originalControl, FendarenControls.FendarenLookUpEdit)
                Dim newTxtLookUpCmb As New FendarenControls.FendarenLookUpEdit()
                newTxtLookUpCmb.Properties.Assign(originalLookUpCmb.Properties) ' Assign properties
                ' For any lookup other than cmbULCode1, the display and value members and the
                ' current value are carried over. The underlying-code lookup gets only the
                ' assigned properties and no value, so each new underlying starts without a code
                ' selected.
                If originalLookUpCmb.Name <> "cmbULCode1" Then
                    newTxtLookUpCmb.Properties.DisplayMember = originalLookUpCmb.Properties.DisplayMember
                    newTxtLookUpCmb.Properties.ValueMember = originalLookUpCmb.Properties.ValueMember
                    newTxtLookUpCmb.SetMyValue(originalLookUpCmb.EditValue)
                End If
                newControl = newTxtLookUpCmb


            ElseIf TypeOf originalControl Is ComboBoxEdit Then
                ' Handle ComboBoxEdit controls by copying property.Items
                Dim originalComboBox As ComboBoxEdit = DirectCast(originalControl, ComboBoxEdit)
                Dim newComboBox As New ComboBoxEdit()
                ' The items are added before Text and SelectedIndex are set, so the copied index
                ' points into the copied list.
                newComboBox.Properties.Items.AddRange(originalComboBox.Properties.Items) ' Assign properties
                newComboBox.Text = originalComboBox.Text ' Assign properties
                newComboBox.SelectedIndex = originalComboBox.SelectedIndex
                newControl = newComboBox

            ElseIf TypeOf originalControl Is LabelControl Then
                ' Handle Label controls by copying text and appearance
                Dim originalLabel As LabelControl = DirectCast(originalControl, LabelControl)
                Dim newLabel As New LabelControl()
                newLabel.Text = originalLabel.Text
                newLabel.Appearance.Assign(originalLabel.Appearance)
                newControl = newLabel

            ElseIf TypeOf originalControl Is CheckEdit Then
                ' Handle CheckBox controls by copying state, text and properties
                Dim originalCheckBox As CheckEdit = DirectCast(originalControl, CheckEdit)
                Dim newCheckBox As New CheckEdit()
                newCheckBox.Checked = originalCheckBox.Checked
                newCheckBox.Text = originalCheckBox.Text
                ' The common block at the end assigns this same suffixed name again.
                newCheckBox.Name = Strings.Left(originalCheckBox.Name, Len(originalCheckBox.Name) - 1) & v_iTab.ToString
                newCheckBox.Properties.Caption = originalCheckBox.Properties.Caption
                newCheckBox.Properties.Assign(originalCheckBox.Properties) ' Assign properties
                ' The call-strike check box, like the two call-strike text boxes below, is copied
                ' but hidden on every new tab.
                If originalCheckBox.Name = "chkFixCallStrikePrice1" Then
                    newCheckBox.Visible = False
                End If
                newControl = newCheckBox

            ElseIf TypeOf originalControl Is MemoEdit Then
                ' Handle MemoEdit controls by creating a new empty editor
                Dim originalMemoEditCtrl As MemoEdit = DirectCast(originalControl, MemoEdit)
                ' Memo text is not copied; the new editor starts empty and takes only the common
                ' layout properties.
                Dim newMemoEditCtrl As New MemoEdit()
                newControl = newMemoEditCtrl

            ElseIf TypeOf originalControl Is TextEdit Then
                ' Handle TextBox controls by copying text and properties
                Dim originalTextBox As TextEdit = DirectCast(originalControl, TextEdit)
                Dim newTextBox As New TextEdit()
                newTextBox.Name = Strings.Left(originalTextBox.Name, Len(originalTextBox.Name) - 1) & v_iTab.ToString
                newTextBox.Properties.Assign(originalTextBox.Properties) ' Assign properties
                ' Text boxes start at 0.0 on the new tab, except for two names: txtKOSettLag1
                ' keeps the original value and txtULOthCode1 is emptied to a blank string.
                newTextBox.EditValue = 0.0
                If originalTextBox.Name = "txtKOSettLag1" Then
                    newTextBox.EditValue = originalTextBox.EditValue
                End If
                If originalTextBox.Name = "txtULOthCode1" Then
                    newTextBox.EditValue = ""
                End If
                If originalTextBox.Name = "txtCallStrikePrice1" OrElse originalTextBox.Name = "txtCallStrikePricePerc1" Then
                    newTextBox.Visible = False
                End If
                newControl = newTextBox
            ElseIf TypeOf originalControl Is DevExpress.XtraEditors.GroupControl Then
                ' Handle GroupControl controls by recursively copying controls inside
                Dim originalGroupControl As DevExpress.XtraEditors.GroupControl = DirectCast(originalControl, DevExpress.XtraEditors.GroupControl)
                Dim newGroupControl As New DevExpress.XtraEditors.GroupControl()
                newGroupControl.Text = originalGroupControl.Text
                newGroupControl.Appearance.Assign(originalGroupControl.Appearance)
                newGroupControl.Location = originalGroupControl.Location
                newGroupControl.Size = originalGroupControl.Size
                newGroupControl.Dock = originalGroupControl.Dock
                ' Drops the last four characters of the caption and appends the tab number. For
                ' example, a caption "Underlying (1)" copied for tab 3 becomes "Underlying (3)".
                ' This assumes the caption ends in a four-character suffix such as " (1)".
                newGroupControl.Text = Strings.Left(originalGroupControl.Text, Len(originalGroupControl.Text) - 4) & " (" & v_iTab.ToString & ")"
                ' Recursively copy controls within the group control
                DuplicateControls(originalGroupControl.Controls, newGroupControl, v_iTab)
                newControl = newGroupControl

            ElseIf TypeOf originalControl Is DevExpress.XtraEditors.PanelControl Then
                ' Handle PanelControl controls by recursively copying controls inside
                Dim originalGroupControl As DevExpress.XtraEditors.PanelControl = DirectCast(originalControl, DevExpress.XtraEditors.PanelControl)
                Dim newGroupControl As New DevExpress.XtraEditors.PanelControl()
                newGroupControl.Appearance.Assign(originalGroupControl.Appearance)
                ' Location and size for the panel come from the common block at the end, not here.
                newGroupControl.Dock = originalGroupControl.Dock
                ' Recursively copy controls within the panel control
                DuplicateControls(originalGroupControl.Controls, newGroupControl, v_iTab)
                newControl = newGroupControl

            ElseIf TypeOf originalControl Is DevExpress.XtraGrid.GridControl Then
                Dim originalGrid As DevExpress.XtraGrid.GridControl = DirectCast(originalControl, DevExpress.XtraGrid.GridControl)
                Dim newGrid As New DevExpress.XtraGrid.GridControl()
                ' For example, gcDevEvtMngt1 copied for tab 2 becomes gcDevEvtMngt2, which is the
                ' name the strike check-box handlers look up.
                newGrid.Name = Strings.Left(originalGrid.Name, Len(originalGrid.Name) - 1) & v_iTab.ToString
                ' DirectCast throws InvalidCastException if the original grid's main view is not a
                ' GridView. DuplicateControls has no handler of its own, so the exception goes
                ' back to its caller.
                Dim originalView As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(originalGrid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
                ' Passing newGrid to the constructor binds the view to the new grid before it
                ' becomes its MainView.
                Dim newView As New DevExpress.XtraGrid.Views.Grid.GridView(newGrid)
                newView.Name = Strings.Left(originalGrid.MainView.Name, Len(originalGrid.MainView.Name) - 1) & v_iTab.ToString
                newGrid.MainView = newView
                ' Set properties for the new grid control
                newGrid.Location = originalGrid.Location
                newGrid.Size = originalGrid.Size
                newGrid.Dock = originalGrid.Dock

                ' Clear any existing columns in the new grid view
                newView.Columns.Clear()

                newView.OptionsView.ColumnAutoWidth = originalView.OptionsView.ColumnAutoWidth
                newView.OptionsView.ShowGroupPanel = originalView.OptionsView.ShowGroupPanel
                newView.OptionsView.ShowAutoFilterRow = originalView.OptionsView.ShowAutoFilterRow
                newView.OptionsCustomization.AllowSort = originalView.OptionsCustomization.AllowSort
                newView.OptionsCustomization.AllowFilter = originalView.OptionsCustomization.AllowFilter

                ' Copy columns from the original grid view to the new grid view
                For colIndex As Integer = 0 To originalView.Columns.Count - 1
                    Dim originalColumn As DevExpress.XtraGrid.Columns.GridColumn = originalView.Columns(colIndex)
                    ' Each column is created with the original column name, with its last
                    ' character replaced by the tab number, and then takes its caption, field,
                    ' visibility, position, editor and display format from the original.
                    Dim newColumn As DevExpress.XtraGrid.Columns.GridColumn = newView.Columns.AddVisible(Strings.Left(originalColumn.Name, Len(originalColumn.Name) - 1) & v_iTab.ToString)
                    newColumn.Caption = originalColumn.Caption
                    newColumn.FieldName = originalColumn.FieldName
                    newColumn.Visible = originalColumn.Visible
                    newColumn.Name = Strings.Left(originalColumn.Name, Len(originalColumn.Name) - 1) & v_iTab.ToString
                    newColumn.VisibleIndex = originalColumn.VisibleIndex
                    ' RepositoryItem is a class, so both grids' columns refer to the same in-place
                    ' editor instance rather than separate copies.
                    newColumn.ColumnEdit = originalColumn.ColumnEdit
                    newColumn.DisplayFormat.FormatType = originalColumn.DisplayFormat.FormatType
                    newColumn.DisplayFormat.FormatString = originalColumn.DisplayFormat.FormatString
                    newView.Columns.Add(newColumn)
                Next

                ' Copy dataTable from original grid control
                Dim dt As DataTable = DirectCast(originalGrid.DataSource, DataTable).Copy()

                newGrid.DataSource = dt

                ' Each copied row keeps its other fields, but the eight strike and barrier price
                ' fields are zeroed. For example, a row with FlStrikePrice 105 shows 0 on the new
                ' tab. The table must contain all eight columns, or the indexer throws.
                For rowIndex As Integer = 0 To dt.Rows.Count - 1
                    Dim row As DataRow = dt.Rows(rowIndex)
                    row("FlStrikePricePerc") = 0
                    row("FlStrikePrice") = 0
                    row("FlCallStrikePricePerc") = 0
                    row("FlCallStrikePrice") = 0
                    row("FlKOPricePerc") = 0
                    row("FlKOPrice") = 0
                    row("FlKIPricePerc") = 0
                    row("FlKIPrice") = 0
                Next

                ' Use the new grid control
                newControl = newGrid

            End If

            ' Set common properties for the new control
            If newControl IsNot Nothing Then
                ' Applies to every copied type: layout, anchoring and tab order follow the
                ' original, so the new tab matches the source tab's arrangement.
                newControl.Location = originalControl.Location
                newControl.Size = originalControl.Size
                newControl.Anchor = originalControl.Anchor
                newControl.TabIndex = originalControl.TabIndex
                ' For example, txtStrikePrice1 copied for tab 2 becomes txtStrikePrice2. The
                ' original name must not be empty, because Strings.Left with a negative length
                ' throws ArgumentException.
                newControl.Name = Strings.Left(originalControl.Name, Len(originalControl.Name) - 1) & v_iTab.ToString
                ' Add the new control to the new parent container
                newParentControl.Controls.Add(newControl)
            End If
        Next
    End Sub


#Region "Dynamic Combos"
    'Load lookup combos on demand
    Private Sub comboControl_ProcessNewValue(ByVal sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' sender is late-bound. In Visual Basic a string compared with Nothing equals it when
            ' empty, so only non-empty typed text triggers a load filtered by that text.
            If (sender.text <> Nothing) Then
                LoadCmbCtrl(CType(sender, DevExpress.XtraEditors.LookUpEdit), sender.text)
                sender.showpopup()
            End If
        Catch ex As Exception
            ' The exception is rethrown only when the policy's HandleException returns True;
            ' otherwise it is treated as handled here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub comboControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)

        Try

            ' The ellipsis button loads the list without a search key and opens it. The delete
            ' button clears the value to an empty string.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCmbCtrl(CType(sender, DevExpress.XtraEditors.LookUpEdit))
                sender.showpopup()
            End If
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                sender.editvalue = ""
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_skey As String = Nothing)

        Dim l_repCmbItem As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = v_ObjCtrl.Properties
        Dim l_str, l_strHead, l_strSizes, l_strTablename As String
        Dim l_dtGeneralLookUp As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

        Try
            With v_ObjCtrl

                ' The trailing tab digit is cut off before matching, so every tab's copy maps to
                ' one case. For example, cmbCPCode2 becomes CMBCPCODE.
                Select Case UCase(Strings.Left(.Name, Len(.Name) - 1))
                    Case "CMBSTOCKCODE"
                        l_str = "qStockCode|StockName"
                        l_strHead = "Stock Code|Stock Name"
                        ' The three pipe-separated lists line up by position: field names, column
                        ' headers and column widths.
                        l_strSizes = "100|250"
                        ' A derived table is passed as the table name. It lists distinct stock
                        ' codes and names for product types LNK and DEV, excluding codes starting
                        ' with DCI.
                        l_strTablename = "(Select Distinct Sec.qStockCode, Sec.StockName From aaAAASecurityCalsavo as Sec where Sec.qProductType In ('LNK','DEV') And Not Sec.qStockCode Like 'DCI%') as DevSec"
                        l_dtGeneralLookUp = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData(l_str, l_strTablename, v_skey, "", Nothing, Nothing)
                        Call ObreRo.ModClientUtility.SetCMB(v_ObjCtrl, l_dtGeneralLookUp, l_str, l_strHead, l_strSizes, 0, 0)
                    Case "CMBULCODE"
                        Call QuickCMBLoad("STOCKSDF", v_ObjCtrl, v_skey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                    Case "CMBULCURRENCY"
                        Call QuickCMBLoad("CURRENCYSDF", v_ObjCtrl, v_skey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                    Case "CMBKIOBSERVATION"
                        Call QuickCMBLoad("DEV_KIOBSERVATION", v_ObjCtrl, v_skey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                    Case "CMBKOOBSERVATION"
                        Call QuickCMBLoad("DEV_KOOBSERVATION", v_ObjCtrl, v_skey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                    Case "CMBCOUPONTYPE"
                        Call QuickCMBLoad("DEV_COUPONTYPE", v_ObjCtrl, v_skey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                    Case "CMBCPCODE"
                        Call QuickCMBLoad("COUNTERPARTYSDF_FULL", v_ObjCtrl, v_skey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                    ' Any other lookup name loads nothing.
                    Case Else
                End Select
            End With

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
#End Region


    ''' <summary>
    ''' iNoUL is raised before DuplicateTabPage runs, so the new tab's controls are named and
    ''' numbered with the new count.
    ''' </summary>
    Private Sub btnAddUL_Click(sender As System.Object, e As System.EventArgs) Handles btnAddUL.Click
        Try
            ' Handle the click event and create a new tab
            iNoUL += 1

            DuplicateTabPage(iNoUL)

            ' Tab page 0 is the coupon tab and page n holds underlying n. For example, with two
            ' underlyings a click sets iNoUL to 3, builds the copy numbered 3 and selects
            ' TabPages(3).
            xtcUL.SelectedTabPage = xtcUL.TabPages(iNoUL)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub xtcUL_CloseButtonClick(sender As Object, e As EventArgs) Handles xtcUL.CloseButtonClick
        Try
            ' Only the most recently added underlying closes: the coupon tab and underlying 1 stay,
            ' and the other tabs keep the numbers their controls are named by.
            Dim page As XtraTabPage = CType(e, DevExpress.XtraTab.ViewInfo.ClosePageButtonEventArgs).Page
            ' For example, with iNoUL = 3 a close on TabPages(3) removes it, sets iNoUL to 2 and
            ' selects TabPages(2). Close clicks on any other page, or when only one underlying
            ' exists, do nothing.
            If iNoUL > 1 AndAlso page Is xtcUL.TabPages(iNoUL) Then
                xtcUL.TabPages.Remove(page)
                ' Disposing the page also disposes the controls it holds, which releases the
                ' copies DuplicateControls made for that tab.
                page.Dispose()
                iNoUL -= 1
                xtcUL.SelectedTabPage = xtcUL.TabPages(iNoUL)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            ' Exceptions from SaveData go to the same presentation policy used by the other
            ' handlers.
            SaveData()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub chkFixStrikePrice_CheckedChanged(sender As Object, e As EventArgs)
        Try
            ' The trailing digits of the name are read as the tab number, so they match the
            ' suffix written by DuplicateControls for any tab number.
            Dim tabNumber As String = System.Text.RegularExpressions.Regex.Match(CStr(sender.Name), "\d+$").Value
            ' Controls.Find with True searches every nested container on the form. For example,
            ' chkFixStrikePrice12 yields "12" and looks up gcDevEvtMngt12.
            Dim devEvtView As GridView = TryCast(CType(Controls.Find("gcDevEvtMngt" & tabNumber, True).FirstOrDefault(), GridControl).MainView, GridView)
            Dim txtStrikePrice As TextEdit = CType(Controls.Find("txtStrikePrice" & tabNumber, True).FirstOrDefault(), TextEdit)
            Dim txtStrikePerc As TextEdit = CType(Controls.Find("txtStrikePerc" & tabNumber, True).FirstOrDefault(), TextEdit)

            ' When checked, the per-row strike percentage and price columns are hidden and made
            ' read-only on that tab's grid only.
            If sender.checked = True Then
                ' Modify the hidden column
                If devEvtView IsNot Nothing Then
                    Dim percColumn As DevExpress.XtraGrid.Columns.GridColumn = devEvtView.Columns("FlStrikePricePerc")
                    If percColumn IsNot Nothing Then
                        percColumn.OptionsColumn.AllowEdit = False
                        percColumn.Visible = False
                    End If

                    Dim priceColumn As DevExpress.XtraGrid.Columns.GridColumn = devEvtView.Columns("FlStrikePrice")
                    If priceColumn IsNot Nothing Then
                        priceColumn.OptionsColumn.AllowEdit = False
                        priceColumn.Visible = False
                    End If
                End If
            Else

                If devEvtView IsNot Nothing Then
                    Dim percColumn As DevExpress.XtraGrid.Columns.GridColumn = devEvtView.Columns("FlStrikePricePerc")
                    If percColumn IsNot Nothing Then
                        percColumn.OptionsColumn.AllowEdit = True
                        percColumn.Visible = True
                        ' When unchecked, the columns are restored side by side at fixed visible
                        ' positions, percentage at 5 and price at 6.
                        percColumn.VisibleIndex = 5
                    End If

                    Dim priceColumn As DevExpress.XtraGrid.Columns.GridColumn = devEvtView.Columns("FlStrikePrice")
                    If priceColumn IsNot Nothing Then
                        priceColumn.OptionsColumn.AllowEdit = True
                        priceColumn.Visible = True
                        priceColumn.VisibleIndex = percColumn.VisibleIndex + 1
                    End If

                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub chkFixCallStrikePrice_CheckedChanged(sender As Object, e As EventArgs)
        Try
            ' Only the final character of the name is taken as the tab number, matching the single
            ' character that DuplicateControls replaces.
            Dim tabNumber As String = sender.Name.Substring(sender.Name.Length - 1)
            Dim devEvtView As GridView = TryCast(CType(Controls.Find("gcDevEvtMngt" & tabNumber, True).FirstOrDefault(), GridControl).MainView, GridView)
            Dim txtStrikePrice As TextEdit = CType(Controls.Find("txtCallStrikePrice" & tabNumber, True).FirstOrDefault(), TextEdit)
            Dim txtStrikePerc As TextEdit = CType(Controls.Find("txtCallStrikePricePerc" & tabNumber, True).FirstOrDefault(), TextEdit)

            ' When checked, the per-row call-strike percentage and price columns are hidden and
            ' made read-only on that tab's grid.
            If sender.checked = True Then
                ' Modify the hidden column
                If devEvtView IsNot Nothing Then
                    Dim percColumn As DevExpress.XtraGrid.Columns.GridColumn = devEvtView.Columns("FlCallStrikePricePerc")
                    If percColumn IsNot Nothing Then
                        percColumn.OptionsColumn.AllowEdit = False
                        percColumn.Visible = False
                    End If

                    Dim priceColumn As DevExpress.XtraGrid.Columns.GridColumn = devEvtView.Columns("FlCallStrikePrice")
                    If priceColumn IsNot Nothing Then
                        priceColumn.OptionsColumn.AllowEdit = False
                        priceColumn.Visible = False
                    End If
                End If
            Else

                If devEvtView IsNot Nothing Then
                    Dim percColumn As DevExpress.XtraGrid.Columns.GridColumn = devEvtView.Columns("FlCallStrikePricePerc")
                    If percColumn IsNot Nothing Then
                        percColumn.OptionsColumn.AllowEdit = True
                        percColumn.Visible = True
                        ' When unchecked, the call-strike percentage and price columns return at
                        ' fixed visible positions 11 and 12.
                        percColumn.VisibleIndex = 11
                    End If

                    Dim priceColumn As DevExpress.XtraGrid.Columns.GridColumn = devEvtView.Columns("FlCallStrikePrice")
                    If priceColumn IsNot Nothing Then
                        priceColumn.OptionsColumn.AllowEdit = True
                        priceColumn.Visible = True
                        priceColumn.VisibleIndex = percColumn.VisibleIndex + 1
                    End If

                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
