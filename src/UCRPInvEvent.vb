' Edits one investment event group: a header of shared fields (group ID, event type, name, product
' type, exchange, stock code and contact details) and a grid of dated event rows bound to DTView.
' Leaving the group ID editor calls LoadEvtGrpRec, which fetches the group from the portfolio
' service, fills the header from its first row and copies each row's dated fields into DTView.
' Lookup editors fill their drop-downs from services only when the ellipsis is pressed or new text
' is typed. Saving copies the header into every grid row, sends the whole table with the group ID,
' then clears the screen. Init must run before any handler fires, because it builds DTView's
' columns and binds the grid to it.
Imports System.Windows.Forms
Imports FendarenControls
Imports FendarenServiceRef
Imports DevExpress.Utils

Public Class UCRPInvEvent
    ''' <summary>
    ''' Init replaces this instance with a six-column table and binds the grid to it. Every other
    ''' method works on the replaced table.
    ''' </summary>
    Dim DTView As New DataTable
    ''' <summary>
    ''' Fixed list of event types that Init fills once. LoadEvtType binds it as the event type
    ''' drop-down's data source.
    ''' </summary>
    Dim DTEvtType As New DataTable("EvtType")
    ''' <summary>
    ''' Typed service table for the group. LoadEvtGrpRec replaces it with the fetched rows, and
    ''' SaveRec clears and refills it before sending it back.
    ''' </summary>
    Dim DT_InvEvt As New FendarenServiceRef.RS_RadarPortFolio.DsProEqtBo.BoAAAInvEventTrnDataTable
    ''' <summary>
    ''' Wired in New to CmbExchange only. The ellipsis reloads the list and then opens it. The
    ''' button kind compared with -10 clears the value to an empty string. sender is Object, so
    ''' these member calls are late-bound.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object,
                                     ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = -10 Then
                sender.EditValue = ""
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the exchange list and opens it when the typed text compares unequal to Nothing.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender)
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Marking the spin as handled stops the mouse wheel or arrow keys from stepping through the
    ''' exchange list.
    ''' </summary>
    Private Sub CmbControl_Spin(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        Try
            e.Handled = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Chooses the list by the control's upper-cased name. For example, "CmbExchange" becomes
    ''' "CMBEXCHANGE" and loads the "EXCHANGESDF" list. A name with no Case does nothing, and v_sKey
    ''' is passed through unchanged.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBEXCHANGE"
                    QuickCMBLoad("EXCHANGESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' The header comes from the first row alone, because SaveRec writes the same header values
    ''' into every row of a group. Each fetched row then adds one grid row.
    ''' </summary>
    Private Sub LoadEvtGrpRec(ByVal v_sGroupID As String)
        Dim DrInvEvt As DataRow
        Try
            ' The screen is cleared first so rows from the previous group are not appended to the
            ' grid; if the service returns no rows, the screen stays blank but for the group ID
            ' asked for, which is then a new group's.
            ResetScr()
            Me.DT_InvEvt = FendarenServiceRef.FendarenServices.RadarPortFolioService.GetInvEvtGrpRec(v_sGroupID)
            If Me.DT_InvEvt.Rows.Count > 0 Then
                ' All header editors take the first row's values. Exchange is read from a plain
                ' field while the other lookups use their q-prefixed fields.
                cmbEvtGrpID.SetMyValue(Me.DT_InvEvt.Item(0).qEventGroupID)
                Me.CmbEventType.SetMyValue(Me.DT_InvEvt.Item(0).qEventType)
                txtEventGrpName.EditValue = Me.DT_InvEvt.Item(0).EventGrpName
                Me.CmbProductType.SetMyValue(Me.DT_InvEvt.Item(0).qProductType)
                Me.CmbStockCode.SetMyValue(Me.DT_InvEvt.Item(0).qStockCode)
                Me.CmbExchange.SetMyValue(Me.DT_InvEvt.Item(0).Exchange)
                Me.txtContactPerson.EditValue = Me.DT_InvEvt.Item(0).CPContactPerson
                Me.txtTel.EditValue = Me.DT_InvEvt.Item(0).CPTel
                Me.txtEmail.EditValue = Me.DT_InvEvt.Item(0).CPEmail
                ' Only the six grid columns are copied per row; the header fields of later rows
                ' are not read.
                For liCtr As Integer = 0 To Me.DT_InvEvt.Rows.Count - 1
                    DrInvEvt = DTView.NewRow
                    DrInvEvt.Item("DateEx") = Me.DT_InvEvt.Item(liCtr).DateEx
                    DrInvEvt.Item("ExpiryDate") = Me.DT_InvEvt.Item(liCtr).ExpiryDate
                    DrInvEvt.Item("EventName") = Me.DT_InvEvt.Item(liCtr).EventName
                    DrInvEvt.Item("qActionCode") = Me.DT_InvEvt.Item(liCtr).qActionCode
                    DrInvEvt.Item("Description") = Me.DT_InvEvt.Item(liCtr).Description
                    DrInvEvt.Item("qEventMainID") = Me.DT_InvEvt.Item(liCtr).qEventMainID
                    Me.DTView.Rows.Add(DrInvEvt)
                Next
            ElseIf v_sGroupID <> "" Then
                cmbEvtGrpID.SetMyValue(v_sGroupID)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Adds a row whose columns are all DBNull. SaveRec later gives its blank main ID the row's
    ''' index.
    ''' </summary>
    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Dim DrView As DataRow

        DrView = DTView.NewRow
        DTView.Rows.Add(DrView)
    End Sub
    ''' <summary>
    ''' InitializeComponent must come first, because Init sets captions on controls and binds the
    ''' grid. The exchange handlers are attached here with AddHandler, while the other editors use
    ''' Handles clauses.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Init()
        AddHandler CmbExchange.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbExchange.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbExchange.Spin, AddressOf CmbControl_Spin
    End Sub
    Private Sub Init()
        Me.lblEventGrpID.Text = "Event Group ID"
        Me.lblEventType.Text = "Event Type"
        Me.lblEventGrpName.Text = "Event Group Name"
        Me.lblPrdType.Text = "Product Type"
        Me.lblExchange.Text = "Exchange"
        Me.lblStockCode.Text = "Stock Code"
        Me.lblContactPerson.Text = "Contact Person"
        Me.lblTel.Text = "Tel"
        Me.lblEmail.Text = "Email"
        Me.gvColExDate.Caption = "Exercise Date"
        Me.gvColExpiryDate.Caption = "Expiry Date"
        Me.gvColActCode.Caption = "Action Code"
        Me.gvColEventName.Caption = "Event Name"
        Me.gvColDesc.Caption = "Description"
        Me.gvColMainID.Caption = "Main ID"
        Me.ChkNewEvt.Text = "New Event"
        Me.btnAdd.Text = "Add Row"
        Me.btnSave.Text = "Save"
        Me.BtnCancel.Text = "Cancel"
        ' The column names must match the service table's field names, since LoadEvtGrpRec and
        ' SaveRec copy values by these names.
        Me.DTView = New DataTable()
        DTView.TableName = "InvEvtTbl"
        DTView.Columns.Add(New DataColumn("DateEx", GetType(Date)))
        DTView.Columns.Add(New DataColumn("ExpiryDate", GetType(Date)))
        DTView.Columns.Add(New DataColumn("EventName", GetType(String)))
        DTView.Columns.Add(New DataColumn("qActionCode", GetType(String)))
        DTView.Columns.Add(New DataColumn("Description", GetType(String)))
        DTView.Columns.Add(New DataColumn("qEventMainID", GetType(String)))
        ' The grid binds to this table, so clearing or adding rows in DTView shows at once in the
        ' grid.
        Me.gcPrice.DataSource = Me.DTView
        ' The action code column gets a combo box editor, and both date columns share one date
        ' editor.
        Me.gvColActCode.ColumnEdit = Me.RepositoryItemComboBoxActCode
        Me.gvColExDate.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.gvColExpiryDate.ColumnEdit = Me.RepositoryItemDateEdit1

        'Event Type
        Dim DrEvt As DataRow

        ' Both columns hold strings. The code column serves as both display and value member in
        ' LoadEvtType, so the editor stores codes such as "IPOSUB".
        DTEvtType.Columns.Add(New DataColumn("qEventTypeCode"))
        DTEvtType.Columns.Add(New DataColumn("EventTypeName"))
        ' Six fixed event types. Each needs its own NewRow, since a DataRow can be added to a
        ' table only once.
        DrEvt = DTEvtType.NewRow
        DrEvt.Item("qEventTypeCode") = "IPOSUB"
        DrEvt.Item("EventTypeName") = "IPO Subscribe"
        DTEvtType.Rows.Add(DrEvt)
        DrEvt = DTEvtType.NewRow
        DrEvt.Item("qEventTypeCode") = "IPOPAY"
        DrEvt.Item("EventTypeName") = "IPO Payment"
        DTEvtType.Rows.Add(DrEvt)
        DrEvt = DTEvtType.NewRow
        DrEvt.Item("qEventTypeCode") = "OPTEXE"
        DrEvt.Item("EventTypeName") = "Option Exercise"
        DTEvtType.Rows.Add(DrEvt)
        DrEvt = DTEvtType.NewRow
        DrEvt.Item("qEventTypeCode") = "OPTEXP"
        DrEvt.Item("EventTypeName") = "Option Expiry"
        DTEvtType.Rows.Add(DrEvt)
        DrEvt = DTEvtType.NewRow
        DrEvt.Item("qEventTypeCode") = "IRSMAT"
        DrEvt.Item("EventTypeName") = "IRS Maturity"
        DTEvtType.Rows.Add(DrEvt)
        DrEvt = DTEvtType.NewRow
        DrEvt.Item("qEventTypeCode") = "CORPEXE"
        DrEvt.Item("EventTypeName") = "Corporate Excerise"
        DTEvtType.Rows.Add(DrEvt)

        ' Clears the screen at startup, which also leaves the New Event check box unticked.
        ResetScr()
    End Sub
    ''' <summary>
    ''' The ellipsis lists event groups with the fixed filter "%%" and a top count of 10.
    ''' </summary>
    Private Sub cmbEvtGrpID_ButtonPressed(ByVal sender As Object,
                                             ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbEvtGrpID.ButtonPressed
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                Me.LoadInvEvtList("%%", 10)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the columns and rebinds the same DTEvtType each time, so the list never changes
    ''' between calls. The popup is opened directly afterwards.
    ''' </summary>
    Private Sub LoadEvtType()
        Try
            With Me.CmbEventType
                .Properties.Columns.Clear()
                .Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qEventTypeCode", 140, "Event Type Code"))
                .Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("EventTypeName", 120, "Description"))
                .Properties.DisplayMember = "qEventTypeCode"
                .Properties.ValueMember = "qEventTypeCode"
                .Properties.DataSource = DTEvtType
                BestFitColumns(Me.CmbEventType)
                Me.CmbEventType.ShowPopup()
            End With
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' When the service returns no rows, the editor keeps its previous columns and data source and
    ''' no popup is shown.
    ''' </summary>
    Private Sub LoadInvEvtList(ByVal v_sEvtDecID As String, ByVal v_iTop As Integer)
        Dim DTLookUp As New FendarenServiceRef.RS_RadarPortFolio.DsProEqtBo.InvEventLookupDataTable
        Try
            DTLookUp = FendarenServices.RadarPortFolioService.GetInvEvtGrpIDLookup(v_sEvtDecID, v_iTop)
            ' Check to make sure that there is a record for filtering, else it will show a blank drop down
            If DTLookUp.Rows.Count > 0 Then
                ' Setting the look up properties with the database values
                With Me.cmbEvtGrpID
                    .Properties.Columns.Clear()
                    .Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qEventGroupID", 140, "Event Group ID"))
                    .Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("EventName", 120, "EventName"))
                    .Properties.DisplayMember = "qEventGroupID"
                    .Properties.ValueMember = "qEventGroupID"
                    .Properties.DataSource = DTLookUp
                    BestFitColumns(Me.cmbEvtGrpID)
                    Me.cmbEvtGrpID.ShowPopup()
                End With
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Typed text becomes the lookup filter, again with a top count of 10.
    ''' </summary>
    Private Sub cmbEvtGrpID_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles cmbEvtGrpID.ProcessNewValue
        Try
            If Me.cmbEvtGrpID.Text <> "" Then
                Me.LoadInvEvtList(Me.cmbEvtGrpID.Text.ToString, 10)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' There is no Try here. LoadEvtType handles its own exceptions, so only the button check runs
    ''' unguarded.
    ''' </summary>
    Private Sub CmbEventType_ButtonPressed(ByVal sender As Object,
                                        ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles CmbEventType.ButtonPressed
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
            Me.LoadEvtType()
        End If
    End Sub
    Private Sub CmbEventType_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles CmbEventType.ProcessNewValue
        Try
            If Me.CmbEventType.Text <> "" Then
                Me.LoadEvtType()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' The ellipsis sends "%%" with an empty Top argument, unlike typed text, which the
    ''' ProcessNewValue handler sends with "Top".
    ''' </summary>
    Private Sub CmbProductType_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles CmbProductType.ButtonPressed
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
            Me.LoadcmbProductType("%%", "")
        End If
    End Sub
    ''' <summary>
    ''' Typed text is sent as the filter with "Top".
    ''' </summary>
    Private Sub CmbProductType_ProcessNewValue(ByVal sender As Object, ByVal e As EventArgs) Handles CmbProductType.ProcessNewValue
        If Me.CmbProductType.Text <> "" Then
            Me.LoadcmbProductType(Me.CmbProductType.Text.ToString, "Top")
        End If
    End Sub
    ''' <summary>
    ''' Caption texts come from MYLanguage. Unlike the other lookups, no BestFitColumns call is
    ''' made, so the widths stay at 250 and 100.
    ''' </summary>
    Private Sub LoadcmbProductType(ByVal v_sProductType As String, ByVal v_sTop As String)
        Try
            Dim DTLookUp As FendarenServiceRef.RS_SDFSystem.dsSDFSystem.paaAAAProductTypeSdfLookUpDataTable = FendarenServices.SDFSystemService.GetProductTypeLookUp(v_sProductType, v_sTop)

            If DTLookUp.Rows.Count > 0 Then
                With Me.CmbProductType
                    .Properties.Columns.Clear()
                    .Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qProductType", 250, MYLanguage.Col_ProductType))

                    .Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ProductTypeDesc", 100, MYLanguage.Col_Description))

                    .Properties.DisplayMember = "qProductType"
                    .Properties.ValueMember = "qProductType"
                    .Properties.DataSource = DTLookUp

                    .ShowPopup()
                End With
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' When EditValue compares equal to Nothing after validation, focus is sent back to the
    ''' exchange editor.
    ''' </summary>
    Private Sub CmbExchange_Validated(sender As Object, e As EventArgs) Handles CmbExchange.Validated
        Try
            If Me.CmbExchange.EditValue = Nothing Then
                Me.CmbExchange.Focus()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' The stock list depends on the exchange. With no exchange text, a message is shown and focus
    ''' moves to the exchange editor instead of querying.
    ''' </summary>
    Private Sub CmbStockCode_ButtonPressed(ByVal sender As Object,
                                    ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles CmbStockCode.ButtonPressed
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                If Me.CmbExchange.Text = String.Empty Then
                    MessageBox.Show(MYLanguage.Hdr_PleaseSelectExchange, MYLanguage.Str_ExchangeNotFound, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.CmbExchange.Focus()
                Else
                    Dim DTLookUp As New FendarenServiceRef.RS_SDFEquity.dsSDFEquity.v_aaEqtSecPdfDataTable
                    ' Retrieving the stock list of the selected exchange
                    DTLookUp = FendarenServices.SDFEquityService.GetEqtSecurityListByExchange(Me.CmbExchange.Text)
                    ' Check to make sure that there is a record for filtering, else it will show a blank drop down
                    If DTLookUp.Rows.Count > 0 Then
                        ' Setting the look up properties with the database values
                        With Me.CmbStockCode
                            ' The data source is cleared before the columns are rebuilt and the
                            ' new table is bound.
                            .Properties.DataSource = Nothing
                            .Properties.Columns.Clear()
                            .Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qStockCode", 100, MYLanguage.Str_StockCode))
                            .Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("StockName", 250, MYLanguage.Str_StockName))
                            .Properties.DisplayMember = "qStockCode"
                            .Properties.ValueMember = "qStockCode"
                            .Properties.DataSource = DTLookUp
                            BestFitColumns(Me.CmbStockCode)
                            Me.CmbStockCode.ShowPopup()
                        End With
                    End If
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' The same exchange guard as the ellipsis handler. Typed stock text narrows the service lookup
    ''' within the chosen exchange.
    ''' </summary>
    Private Sub CmbStockCode_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles CmbStockCode.ProcessNewValue
        Try
            If Me.CmbExchange.Text = "" Then
                MessageBox.Show(MYLanguage.Hdr_PleaseSelectExchange, MYLanguage.Str_ExchangeNotFound, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.CmbExchange.Focus()
            Else
                If Me.CmbStockCode.Text = String.Empty Then
                    Me.CmbStockCode.Text = ""
                Else
                    Dim DTLookUp As New FendarenServiceRef.RS_SDFEquity.dsSDFEquity.v_aaEqtSecPdfDataTable
                    ' Retrieving the matching stocks of the selected exchange
                    DTLookUp = FendarenServices.SDFEquityService.GetEqtSecurityListByExchangeByLookup(Me.CmbExchange.Text, Me.CmbStockCode.Text)
                    ' Check to make sure that there is a record for filtering, else it will show a blank drop down
                    If DTLookUp.Rows.Count > 0 Then
                        ' Setting the look up properties with the database values
                        With Me.CmbStockCode
                            ' The same rebinding steps as the ellipsis handler, applied to the
                            ' filtered result.
                            .Properties.DataSource = Nothing
                            .Properties.Columns.Clear()
                            .Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qStockCode", 100, MYLanguage.Str_StockCode))
                            .Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("StockName", 250, MYLanguage.Str_StockName))
                            .Properties.DisplayMember = "qStockCode"
                            .Properties.ValueMember = "qStockCode"
                            .Properties.DataSource = DTLookUp
                            BestFitColumns(Me.CmbStockCode)
                            Me.CmbStockCode.ShowPopup()
                        End With
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Trim means a code made only of spaces counts as blank and skips the service call.
    ''' </summary>
    Private Sub LoadStockName()
        Try
            ' Check whether there is initial stock code
            If Trim(Me.CmbStockCode.Text) = String.Empty Then
                Exit Sub
            End If
            FendarenServices.RadarStockService.GetStockDetails(Me.CmbStockCode.Text, "Buy")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Saving has no Try of its own; SaveRec handles its exceptions.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        SaveRec()
    End Sub
    ''' <summary>
    ''' Builds one service row per grid row, each repeating the header values. An empty grid sends
    ''' an empty table together with the group ID.
    ''' </summary>
    Private Sub SaveRec()
        Try
            ' Clearing first drops the rows LoadEvtGrpRec fetched, so only rows now in the grid
            ' are sent.
            Me.DT_InvEvt.Clear()
            Dim EvtGrpID As String = Me.cmbEvtGrpID.EditValue
            For li As Integer = 0 To Me.DTView.Rows.Count - 1
                Dim DR As FendarenServiceRef.RS_RadarPortFolio.DsProEqtBo.BoAAAInvEventTrnRow
                DR = Me.DT_InvEvt.NewRow
                DR.qEventGroupID = Me.cmbEvtGrpID.EditValue
                DR.qEventType = Me.CmbEventType.EditValue()
                DR.EventGrpName = Me.txtEventGrpName.Text
                DR.qProductType = Me.CmbProductType.EditValue
                DR.Exchange = Me.CmbExchange.EditValue
                DR.qStockCode = Me.CmbStockCode.EditValue
                DR.CPContactPerson = Me.txtContactPerson.Text
                DR.CPTel = Me.txtTel.Text
                DR.CPEmail = Me.txtEmail.Text
                ' These are set by column name from DTView, so DBNull from rows added with btnAdd
                ' is passed through as it is.
                DR("DateEx") = Me.DTView(li).Item("DateEx")
                DR("ExpiryDate") = Me.DTView(li).Item("ExpiryDate")
                DR("EventName") = Me.DTView(li).Item("EventName")
                DR("qActionCode") = Me.DTView(li).Item("qActionCode")
                DR("Description") = Me.DTView(li).Item("Description")
                ' Convert.ToString turns DBNull into "", so new rows take their index as their ID.
                ' For example, a blank third row (li = 2) gets "2", while a loaded row keeps its
                ' fetched ID.
                If String.IsNullOrEmpty(Convert.ToString(Me.DTView(li).Item("qEventMainID"))) Then
                    DR.qEventMainID = CStr(li)
                Else
                    DR.qEventMainID = Me.DTView(li).Item("qEventMainID")
                End If
                DR.KeyInDate = "1-jan-1900"
                DR.KeyInBy = ""
                Me.DT_InvEvt.AddBoAAAInvEventTrnRow(DR)
            Next
            ' The message box shows whatever the update call returns. ResetScr then clears the
            ' screen, so the user starts blank after every save.
            MsgBox(FendarenServices.RadarPortFolioService.UpdateInvEventTrn(Me.DT_InvEvt, Me.cmbEvtGrpID.EditValue), MsgBoxStyle.Information, "Record Save")
            ResetScr()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Leaving the group ID reloads the group. LoadEvtGrpRec begins with ResetScr, so unsaved grid
    ''' rows are dropped. A Nothing value reaches the String parameter as Nothing.
    ''' </summary>
    Private Sub cmbEvtGrpID_Validated(sender As Object, e As EventArgs) Handles cmbEvtGrpID.Validated
        Me.LoadEvtGrpRec(Me.cmbEvtGrpID.EditValue)
    End Sub
    ''' <summary>
    ''' Cancel clears the screen only; nothing is sent to the service.
    ''' </summary>
    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Try
            Me.ResetScr()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    ''' <summary>
    ''' Clears every header editor and the grid rows. DataTable.Clear removes rows but keeps the
    ''' columns and the grid binding. DT_InvEvt is left as it is, because SaveRec clears it itself.
    ''' </summary>
    Private Sub ResetScr()
        cmbEvtGrpID.SetMyValue("")
        CmbEventType.SetMyValue("")
        txtEventGrpName.Text = ""
        CmbProductType.SetMyValue("")
        CmbExchange.SetMyValue("")
        CmbStockCode.SetMyValue("")
        CmbExchange.SetMyValue("")
        CmbStockCode.SetMyValue("")
        txtContactPerson.Text = ""
        txtTel.Text = ""
        txtEmail.Text = ""
        Me.DTView.Clear()
        ' The New Event check box is unticked on every reset and is not read anywhere else in this
        ' class.
        Me.ChkNewEvt.EditValue = False
    End Sub
End Class
