' A dialog for choosing sectors: the available sectors are shown in one grid and the chosen
' sectors in another, and the user moves sectors between the two lists. Init must run first,
' because it loads both tables. The add and remove handlers then edit DTSectorSelected and rebuild
' the row filter on DTSector's view, so that no code appears in both grids. ReturnSelectedSector
' reads DTSectorSelected, so it reflects every add and remove made since Init.
Imports FendarenServiceRef

Public Class FormVetoSector

    Private sFundorStock As String
    Private DTSector As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
    ''' <summary>
    ''' Holds the chosen sectors. It is the data source of gcSectorSelected and the only input to
    ''' ReturnSelectedSector.
    ''' </summary>
    Private DTSectorSelected As New RS_SDFCommon.dsSDFCommon.aaAAASectorKLSESdfDataTable

    Private Sub ApplyUIText()
        Me.Text = MYLanguage.Hdr_VetoSector
        lblSector.Text = MYLanguage.Str_AvailableSector
        LblCurrentSector.Text = MYLanguage.Str_CurrentSector
        gvColSector.Caption = MYLanguage.Col_Sector
        gvColSectorName.Caption = MYLanguage.Col_SectorName
        gvColCurrSector.Caption = MYLanguage.Col_Sector
        gvColCurrSectorName.Caption = MYLanguage.Col_SectorName
        btnOKSector.Text = MYLanguage.Btn_Done
    End Sub


    Public Sub Init(ByVal v_sCode As String, ByVal v_sFS As String, ByVal v_sSectorList As String)
        Try
            ApplyUIText()

            sFundorStock = v_sFS
            grpVetoSector.Text = String.Format(MYLanguage.Str_PlsSelectSector, v_sFS, v_sCode)

            ' An empty sector list is replaced with "1" before it is sent to
            ' GetSectorDetailsbySectorList.
            If v_sSectorList = "" Then
                v_sSectorList = "1"
            End If
            'Get Sector List
            DTSector = FendarenServices.UtilityService.GetLookUpData("qKLSESector|SectorName", "aaAAASectorKLSESdf", Nothing, Nothing, Nothing, "qKLSESector")
            'Get Selected Sectors
            DTSectorSelected = FendarenServices.SDFCommonService.GetSectorDetailsbySectorList(v_sSectorList)

            'Set Available Sector List 
            DTSector.DefaultView.RowFilter = String.Format(" qKLSESector not in ({0})", ModClientUtility.ConverttoString(DTSectorSelected, "qKLSESector", "'"))
            ' The grid binds to the table, and the grid shows the table's DefaultView, so the
            ' filter set just above takes effect here.
            gcSector.DataSource = DTSector
            gcSectorSelected.DataSource = DTSectorSelected

            'REsize Control
            gvSector.BestFitColumns()
            gvSectorSelected.BestFitColumns()
        Catch ex As Exception
            ' HandleException returning True means the policy asks for a rethrow; otherwise the
            ' error stops here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Runs for the Add button and for a double-click on the available grid.
    ''' </summary>
    Private Sub btnSectorAdd_Click(sender As Object, e As EventArgs) Handles btnSectorAdd.Click, gcSector.DoubleClick
        Try
            Dim nCode As String = gvSector.GetFocusedRowCellValue("qKLSESector")

            ' In VB, a Nothing string compares equal to String.Empty, so having no focused row
            ' skips the add.
            If nCode <> String.Empty Then

                Dim nRowSelected As RS_SDFCommon.dsSDFCommon.aaAAASectorKLSESdfRow
                nRowSelected = DTSectorSelected.NewaaAAASectorKLSESdfRow

                nRowSelected.qKLSESector = nCode
                nRowSelected.SectorName = gvSector.GetFocusedRowCellValue("SectorName")
                nRowSelected.KeyInBy = ""
                nRowSelected.KeyInDate = Date.Today

                DTSectorSelected.Rows.Add(nRowSelected)
                'Filter Sector from Selection
                DTSector.DefaultView.RowFilter = " qKLSESector not in (" & ModClientUtility.ConverttoString(DTSectorSelected, "qKLSESector", "'") & ")"
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnSectorRemove_Click(sender As Object, e As EventArgs) Handles btnSectorRemove.Click, gcSectorSelected.DoubleClick
        Try

            If gvSectorSelected.GetFocusedDataRow Is Nothing Then Exit Sub

            'Remove from Selected grid 
            DTSectorSelected.Rows.Remove(gvSectorSelected.GetFocusedDataRow)

            ' Once the last chosen sector is removed, the filter is cleared so that it never holds
            ' an empty IN list, and every sector becomes available again.
            If DTSectorSelected.Rows.Count < 1 Then
                DTSector.DefaultView.RowFilter = Nothing
            Else
                DTSector.DefaultView.RowFilter = " qKLSESector not in (" & ModClientUtility.ConverttoString(DTSectorSelected, "qKLSESector", "'") & ")"
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Public Function ReturnSelectedSector() As String
        Try

            Return ModClientUtility.ConverttoString(DTSectorSelected, "qKLSESector", "")
        Catch ex As Exception
            ' The empty result is set before the policy call, so the function returns "" if the
            ' exception is swallowed.
            ReturnSelectedSector = ""
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function

    Private Sub btnOKSector_Click(sender As Object, e As EventArgs) Handles btnOKSector.Click
        ' Closing the form leaves DTSectorSelected in place, so ReturnSelectedSector can still
        ' read it.
        Me.Close()
    End Sub

End Class
