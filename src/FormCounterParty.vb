' Sets up a counterparty form on a DevExpress XtraForm: the constructor creates the designer
' controls, sets their text, then routes the button presses and new-value entries of eleven combo
' boxes into one shared pair of handlers. Because the handlers are shared, a change to how one
' combo reacts to a button or to typed text affects all of them.
Partial Public Class FormCounterParty
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Page-change guard (SelectedPageChanging lets one change through while it is below 1): it starts
    ''' at 1, so a Next whose page check fails on the first page stays there.
    ''' </summary>
    Dim i As Integer = 1
    Public Sub New()
        InitializeComponent()
        ' ApplyUIText runs after InitializeComponent, because InitializeComponent creates the
        ' controls it sets text on.
        ApplyUIText()

        AddHandler CmbCPCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbCPCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        AddHandler CmbCPGroup.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbCPType.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbCPRating.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbCPRatingAgency.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbCountry.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbState.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbCity.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbCashCPType.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbIssuerCode.ButtonPressed, AddressOf CmbControl_ButtonPressed

        ' Each combo wired to ButtonPressed above also gets ProcessNewValue here, so a combo added
        ' to one list needs adding to the other.
        AddHandler CmbCPGroup.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbCPType.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbCPRating.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbCPRatingAgency.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbCountry.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbState.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbCity.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbIssuerCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbCashCPType.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        ' cmbFHCommCalcBasis is wired separately but to the same two handlers.
        AddHandler cmbFHCommCalcBasis.ButtonPressed, AddressOf CmbControl_ButtonPressed

        AddHandler cmbFHCommCalcBasis.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

    End Sub
End Class
