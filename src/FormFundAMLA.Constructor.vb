' Builds the form and routes two DevExpress editor events from nineteen editors to one shared pair
' of handlers, so each of these fields reacts the same way to a button click and to a typed-in
' value. The designer creates the controls first, UI text is applied next, and only then are
' handlers subscribed, because the editor fields stay Nothing until InitializeComponent has run.
Imports DevExpress.Utils
Imports System.ServiceModel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Controls
Imports Microsoft.VisualBasic
Imports FendarenCommonLib

Partial Public Class FormFundAMLA
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' AddHandler adds a new subscription each time it runs, so also subscribing these editors
    ''' elsewhere or through a Handles clause would run the shared handler twice per event.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.ApplyUIText()
        ' One handler serves every editor here, so it can tell them apart only through its sender
        ' argument.
        AddHandler CmbCountry.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CMBMailCountry.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbFundCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler TxtCity.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler TxtState.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler TxtMailCity.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler TxtMailState.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbBirthCountry.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbBirthTown.ButtonPressed, AddressOf comboControl_ButtonPressed

        ' The CP editors mirror the first set, without a counterpart to CmbFundCode.
        AddHandler CmbCountryCP.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbMailCountryCP.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbCityCP.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbStateCP.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbMailCityCP.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbMailStateCP.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbBirthCountryCP.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbBirthTownCP.ButtonPressed, AddressOf comboControl_ButtonPressed

        ' These two bring the ButtonPressed subscribers to nineteen.
        AddHandler CmbControlPersonCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbClientCode.ButtonPressed, AddressOf comboControl_ButtonPressed

        ' ProcessNewValue is raised when the user enters text that is not among the editor's
        ' items. The same nineteen editors are listed again, so an editor added to one list
        ' belongs in the other too.
        AddHandler CmbCountry.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CMBMailCountry.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbFundCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler TxtCity.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler TxtState.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler TxtMailCity.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler TxtMailState.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbBirthCountry.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbBirthTown.ProcessNewValue, AddressOf comboControl_ProcessNewValue

        AddHandler CmbCountryCP.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbMailCountryCP.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbCityCP.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbStateCP.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbMailCityCP.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbMailStateCP.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbBirthCountryCP.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbBirthTownCP.ProcessNewValue, AddressOf comboControl_ProcessNewValue

        ' With these two, this list matches the ButtonPressed list entry for entry.
        AddHandler CmbControlPersonCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbClientCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
    End Sub

End Class
