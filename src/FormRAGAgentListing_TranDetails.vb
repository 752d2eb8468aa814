''' <summary>
''' Shows the details of one transaction, keyed by qEventTrxID, and picks its layout from the asset
''' class code. For "TRF" it builds a grid at runtime and fills it from the trailer details service
''' call. For any other code it builds a two-column label panel from name/value rows; for "LOD" it
''' then appends policy and covenant values taken from the lodgement table passed in. In every case
''' the designer's commission grid is filled afterwards from a third service call. Each loader opens
''' the wait form and closes it in Finally, and hands errors to the "PresentationPolicy" exception
''' policy, which decides whether to rethrow.
''' </summary>
Public Class FormRAGAgentListing_TranDetails
    ''' <summary>
    ''' Key sent to all three service calls and shown in the title label.
    ''' </summary>
    Dim qEventTrxID As String
    ''' <summary>
    ''' Created only when the class code is not "TRF"; PrintDetails writes into it, so it must exist
    ''' before any details are printed.
    ''' </summary>
    Dim tableLayoutPanelDetails As TableLayoutPanel
    ''' <summary>
    ''' Created only for class code "TRF", together with its view on the next line.
    ''' </summary>
    Dim GridControlAgentTransactionDetailsTrailer As DevExpress.XtraGrid.GridControl
    Dim GridViewAgentTransactionDetailsTrailer As DevExpress.XtraGrid.Views.Grid.GridView
    Dim qCommAssetClass As String
    Dim qAgentCode As String
    ''' <summary>
    ''' Read only when the class code is "LOD"; it must have a string column "qEventTrxID" to match
    ''' rows against.
    ''' </summary>
    Dim DTLodgement As DataTable 'pass dt
    Private Sub ApplyUIText()
        Me.LblTitle.Text = "Agent Transaction Details - " + qEventTrxID
    End Sub
    Public Sub New(qEventTrxID As String, qCommAssetClass As String, qAgentCode As String, DTLodgement As DataTable)
        InitializeComponent()
        StartPosition = FormStartPosition.CenterParent
        Me.qEventTrxID = qEventTrxID
        Me.qCommAssetClass = qCommAssetClass
        Me.qAgentCode = qAgentCode
        Me.DTLodgement = DTLodgement
        ' Any other code, "LOD" included, leaves the window caption as set in the designer.
        Select Case qCommAssetClass
            Case "TRF"
                Me.Text = "Agent Listing Transaction Details - Trailer Fee"
            Case "WRF"
                Me.Text = "Agent Listing Transaction Details - Wrap Fee"
            Case "MNG"
                Me.Text = "Agent Listing Transaction Details - Management Fee"
        End Select

        ApplyUIText()

        ' Each branch creates its display control before loading data, because the loader writes
        ' straight into that control.
        If qCommAssetClass <> "TRF" Then
            InitializeTableLayoutPanel()
            LoadAgentTransactionDetails()
        Else
            InitializeGridControl()
            LoadAgentTransactionDetailsTrailer()
        End If

        LoadAgentCommission()

    End Sub
    Private Sub InitializeTableLayoutPanel()
        tableLayoutPanelDetails = New TableLayoutPanel()
        tableLayoutPanelDetails.AutoScroll = True
        ' The panel has a fixed size; with AutoScroll on, rows beyond its 400 pixel height scroll
        ' instead of being cut off.
        tableLayoutPanelDetails.Location = New System.Drawing.Point(35, 60)
        tableLayoutPanelDetails.Size = New System.Drawing.Size(360, 400)
        tableLayoutPanelDetails.ColumnCount = 2
        ' Starts empty; PrintDetails sets the row count from the table it is given.
        tableLayoutPanelDetails.RowCount = 0
        tableLayoutPanelDetails.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))
        tableLayoutPanelDetails.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))
        Me.Controls.Add(tableLayoutPanelDetails)
    End Sub
    Private Sub InitializeGridControl()
        GridControlAgentTransactionDetailsTrailer = New DevExpress.XtraGrid.GridControl()
        GridControlAgentTransactionDetailsTrailer.Location = New Point(0, 50)
        ' Fills the client width and stops at the top of the commission grid.
        GridControlAgentTransactionDetailsTrailer.Size = New Size(Me.ClientSize.Width, GridControlAgentCommission.Top - 50)
        ' Anchored top, left and right, so it widens with the form while its height stays fixed.
        GridControlAgentTransactionDetailsTrailer.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        GridViewAgentTransactionDetailsTrailer = New DevExpress.XtraGrid.Views.Grid.GridView(GridControlAgentTransactionDetailsTrailer)
        GridControlAgentTransactionDetailsTrailer.MainView = GridViewAgentTransactionDetailsTrailer
        GridControlAgentTransactionDetailsTrailer.ViewCollection.Add(GridViewAgentTransactionDetailsTrailer)
        Me.Controls.Add(GridControlAgentTransactionDetailsTrailer)
    End Sub
    Sub LoadAgentTransactionDetails()
        Try
            ShowWaitForm(True)
            SetWaitFormText("Loading data")
            ' The returned table must have "ColName" and "ColValue" columns, since PrintDetails
            ' reads rows by those names.
            Dim DT As FendarenServiceRef.RS_SDFCP.DsProAgyBo.sp_GetAgentListing_TranDetailsDataTable = FendarenServiceRef.FendarenServices.SDFCPService.GetAgentTransactionDetails(qEventTrxID)
            PrintDetails(DT)
            ' Runs after the service rows, so the lodgement values appear below them in the panel.
            PrintDetailsForLod()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally
            ShowWaitForm(False)
        End Try

    End Sub
    Private Sub PrintDetailsForLod()
        If qCommAssetClass = "LOD" Then
            Dim sCol As New List(Of String)
            sCol.Add("AccPolicyNo")
            sCol.Add("CovenantCode")

            ' FirstOrDefault returns Nothing when no lodgement row has this transaction ID;
            ' nothing is then printed.
            Dim row As DataRow = DTLodgement.AsEnumerable().
                                 FirstOrDefault(Function(r) r.Field(Of String)("qEventTrxID") = qEventTrxID)

            If row IsNot Nothing Then
                Dim dt As New DataTable()
                dt.Columns.Add("ColName", GetType(String))
                dt.Columns.Add("ColValue", GetType(String))

                ' Populate the new DataTable
                For Each col As String In sCol
                    ' Check if the column exists in the original table
                    If DTLodgement.Columns.Contains(col) Then
                        ' A DBNull cell prints as an empty string. Names missing from the
                        ' lodgement table are skipped rather than failing.
                        dt.Rows.Add(col, row(col).ToString())
                    End If
                Next
                ' Reuses the same name/value shape the service table uses, so both sources print
                ' the same way.
                PrintDetails(dt)
            End If
        End If

    End Sub
    Private Sub PrintDetails(DT As DataTable)
        ' Populate the TableLayoutPanel with the details
        tableLayoutPanelDetails.RowCount = DT.Rows.Count

        For Each row As DataRow In DT.Rows
            Dim labelName As New Label()
            labelName.Text = row("ColName").ToString() & " :"
            labelName.AutoSize = True

            Dim labelValue As New Label()
            labelValue.Text = row("ColValue").ToString()
            labelValue.AutoSize = True

            tableLayoutPanelDetails.Controls.Add(labelName)
            tableLayoutPanelDetails.Controls.Add(labelValue)
        Next
    End Sub
    Sub LoadAgentTransactionDetailsTrailer()
        Try
            ShowWaitForm(True)
            SetWaitFormText("Loading data")
            Dim DT As FendarenServiceRef.RS_SDFCP.DsProAgyBo.sp_GetAgentListing_TranDetails_TrailerDataTable = FendarenServiceRef.FendarenServices.SDFCPService.GetAgentTransactionDetailsTrailer(qEventTrxID)
            ' Names the table before it is bound to the runtime grid.
            DT.TableName = "AgentTransactionDetailsTrailer"
            GridControlAgentTransactionDetailsTrailer.DataSource = DT
            GridViewAgentTransactionDetailsTrailer.PopulateColumns()
            GridViewAgentTransactionDetailsTrailer.OptionsBehavior.Editable = False
            GridViewAgentTransactionDetailsTrailer.BestFitColumns()

            ' Select only the specific columns to be visible
            GridViewAgentTransactionDetailsTrailer.Columns.Clear()
            GridViewAgentTransactionDetailsTrailer.Columns.AddVisible("CloseDate")
            GridViewAgentTransactionDetailsTrailer.Columns.AddVisible("qFundCode")
            GridViewAgentTransactionDetailsTrailer.Columns.AddVisible("qStockCode")
            GridViewAgentTransactionDetailsTrailer.Columns.AddVisible("AgentRank")
            GridViewAgentTransactionDetailsTrailer.Columns.AddVisible("TrailerRate")
            GridViewAgentTransactionDetailsTrailer.Columns.AddVisible("TrailerFixAmt")
            GridViewAgentTransactionDetailsTrailer.Columns.AddVisible("Period")
            GridViewAgentTransactionDetailsTrailer.Columns.AddVisible("Units")
            GridViewAgentTransactionDetailsTrailer.Columns.AddVisible("AgentAUM")
            GridViewAgentTransactionDetailsTrailer.Columns.AddVisible("TrailerComm")
            GridViewAgentTransactionDetailsTrailer.Columns.AddVisible("AgentTrailerComm")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally
            ShowWaitForm(False)
        End Try
    End Sub
    Sub LoadAgentCommission()
        Try
            ShowWaitForm(True)
            SetWaitFormText("Loading data")
            Dim DT As FendarenServiceRef.RS_SDFCP.DsProAgyBo._AgentOverrideHistoryDataTable = FendarenServiceRef.FendarenServices.SDFCPService.GetAgentCommission(qEventTrxID)
            DT.TableName = "AgentCommission"
            ' Here the columns are built from the table before it is bound, which is the reverse
            ' of the order used by the trailer loader.
            GridViewAgentCommission.PopulateColumns(DT)
            GridControlAgentCommission.DataSource = DT

            GridViewAgentCommission.OptionsBehavior.Editable = False
            GridViewAgentCommission.BestFitColumns()


            ' Select only the specific columns to be visible
            GridViewAgentCommission.Columns.Clear()

            ' Field names must match the table's column names exactly as spelled here, including
            ' "qAgentcode".
            GridViewAgentCommission.Columns.AddVisible("qAgentcode")
            GridViewAgentCommission.Columns.AddVisible("qSubAgentcode")
            GridViewAgentCommission.Columns.AddVisible("SubAgentSales")
            GridViewAgentCommission.Columns.AddVisible("TotalSalesComm")
            GridViewAgentCommission.Columns.AddVisible("SubAgentSalesComm")
            GridViewAgentCommission.Columns.AddVisible("OverrideComm")
            GridViewAgentCommission.Columns.AddVisible("OverrideRate")
            GridViewAgentCommission.Columns.AddVisible("AgentRank")
            GridViewAgentCommission.Columns.AddVisible("KeyInDate")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally
            ShowWaitForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Every loader calls this with True and then with False in Finally. A form opening therefore
    ''' shows and closes the wait form twice in a row: once for the details load and once for the
    ''' commission load.
    ''' </summary>
    Private Sub ShowWaitForm(bCaption As Boolean)
        Try
            If bCaption = True Then
                ' Closes any wait form already showing before opening a new one, so only one is up
                ' at a time.
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            ' The description always ends in " Please wait...". With the default empty description
            ' it is just that text, including its leading space.
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc + " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
