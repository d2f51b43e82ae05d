Partial Friend Class FrmProperties
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every control is declared WithEvents, so Handles clauses elsewhere in this partial class
    ''' bind through these fields. Assigning a different control to a field moves those handlers to
    ''' the new control, and setting it to Nothing detaches them.
    ''' </summary>
    Private WithEvents ChLISerial As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Checked reads True for both the Checked and Indeterminate states, so code that must tell
    ''' them apart reads CheckState instead.
    ''' </summary>
    Private WithEvents ChLILot As System.Windows.Forms.CheckBox
    Private WithEvents ChLIAuto As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A GroupBox is a container, so any control placed inside it takes it as Parent and positions
    ''' itself relative to the group box rather than the form.
    ''' </summary>
    Private WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Private WithEvents ChFilterInv As System.Windows.Forms.CheckBox
    Private WithEvents ChFilterNonInv As System.Windows.Forms.CheckBox
    Private WithEvents ChFilterSer As System.Windows.Forms.CheckBox
    Private WithEvents ChFilterOther As System.Windows.Forms.CheckBox
    Private WithEvents ChFilterAsset As System.Windows.Forms.CheckBox
    Private WithEvents ChFilterAsm As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Windows Forms makes radio buttons mutually exclusive only with siblings in the same parent
    ''' container. These two stay exclusive only while they share one container.
    ''' </summary>
    Private WithEvents RBFilterScanSub As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Switching between the two radio buttons raises CheckedChanged on each of them, once for the
    ''' one turning off and once for the one turning on, so a handler bound to both runs twice per
    ''' switch.
    ''' </summary>
    Private WithEvents RBFilterGroup As System.Windows.Forms.RadioButton
    Private WithEvents ChFilterShipVia As System.Windows.Forms.CheckBox
    Private WithEvents ChFilterTBPrint As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' SelectedIndex is -1 and SelectedItem is Nothing while no entry is chosen, so readers of this
    ''' combo box must allow for an empty selection.
    ''' </summary>
    Private WithEvents CmbFilterTbPrint As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' A Label never takes focus, but declaring it WithEvents still lets Handles clauses catch
    ''' events such as Click.
    ''' </summary>
    Private WithEvents Label14 As System.Windows.Forms.Label
    Private WithEvents Label15 As System.Windows.Forms.Label
    ''' <summary>
    ''' Setting a Panel's Visible or Enabled to False hides or disables every control inside it
    ''' along with it.
    ''' </summary>
    Private WithEvents PanNonScan As System.Windows.Forms.Panel
    Private WithEvents LblColorNonScan As System.Windows.Forms.Label
    Private WithEvents PanLineItems As System.Windows.Forms.Panel
    Private WithEvents ChFilterNonScanable As System.Windows.Forms.CheckBox
    Private WithEvents ChDisableBeeps As System.Windows.Forms.CheckBox
    Private WithEvents ChFilterColorLI As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Disabling this group box also disables every button and label it contains, because child
    ''' controls follow their parent's Enabled state.
    ''' </summary>
    Private WithEvents GrColors As System.Windows.Forms.GroupBox
    Private WithEvents LblColorCompleted As System.Windows.Forms.Label
    ''' <summary>
    ''' Each button raises its own Click event, and a single handler can serve several of them by
    ''' listing them all in one Handles clause.
    ''' </summary>
    Private WithEvents BtColorOverB As System.Windows.Forms.Button
    Private WithEvents BtColorOverF As System.Windows.Forms.Button
    Private WithEvents BtColorCompB As System.Windows.Forms.Button
    Private WithEvents BtColorCompF As System.Windows.Forms.Button
    Private WithEvents BtColorNScanB As System.Windows.Forms.Button
    Private WithEvents BtColorNScanF As System.Windows.Forms.Button
    Private WithEvents LblColorOver As System.Windows.Forms.Label
    Private WithEvents Label13 As System.Windows.Forms.Label
    ''' <summary>
    ''' Text is always a String and is empty once the box is cleared, so numeric use of it needs
    ''' parsing that tolerates empty or non-numeric input.
    ''' </summary>
    Private WithEvents TxtDataPeriod As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Unless DropDownStyle is DropDownList, the user can type text that matches no item, so Text
    ''' and SelectedItem can disagree.
    ''' </summary>
    Private WithEvents CmbDataFreq As System.Windows.Forms.ComboBox
    Private WithEvents Label16 As System.Windows.Forms.Label
    Private WithEvents CmbDataTxnFetchPer As System.Windows.Forms.ComboBox
    Private WithEvents LblTxn As System.Windows.Forms.Label
    Private WithEvents GrDataCFMaps As System.Windows.Forms.GroupBox
    Private WithEvents Label17 As System.Windows.Forms.Label
    Private WithEvents Label18 As System.Windows.Forms.Label
    Private WithEvents CmbDataBarcode As System.Windows.Forms.ComboBox
    Private WithEvents CmbDataLoc As System.Windows.Forms.ComboBox
    Private WithEvents BtDataViewItems As System.Windows.Forms.Button
    Private WithEvents ChDataUseLastFetch As System.Windows.Forms.CheckBox
    Private WithEvents BtDataItemRefresh As System.Windows.Forms.Button
    Private WithEvents BtReloadCFData As System.Windows.Forms.Button
    Private WithEvents ChUserOn As System.Windows.Forms.CheckBox
    Private WithEvents GrUser As System.Windows.Forms.GroupBox
    Private WithEvents ChUserPassOn As System.Windows.Forms.CheckBox
    Private WithEvents Label19 As System.Windows.Forms.Label
    Private WithEvents TxtUserName As System.Windows.Forms.TextBox
    Private WithEvents PanUserPer As System.Windows.Forms.Panel
    ''' <summary>
    ''' CheckedChanged fires when code sets Checked as well as when the user clicks, so loading
    ''' stored values into these boxes runs their handlers.
    ''' </summary>
    Private WithEvents ChUserList As System.Windows.Forms.CheckBox
    Private WithEvents ChUserDetail As System.Windows.Forms.CheckBox
    Private WithEvents ChUserLIDetail As System.Windows.Forms.CheckBox
    Private WithEvents ChUserUpdate As System.Windows.Forms.CheckBox
    Private WithEvents ChUserScanner As System.Windows.Forms.CheckBox
    Private WithEvents ChUserUsers As System.Windows.Forms.CheckBox
    Private WithEvents ChUserData As System.Windows.Forms.CheckBox
    Private WithEvents ChUserFilters As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Although Private, these fields are reachable from every part of this partial class, because
    ''' the parts compile into a single type.
    ''' </summary>
    Private WithEvents LstUsers As System.Windows.Forms.ListBox
    Private WithEvents BtUserClearPassword As System.Windows.Forms.Button
    Private WithEvents BtUserAdd As System.Windows.Forms.Button
    Private WithEvents BtUserRemove As System.Windows.Forms.Button
    ''' <summary>
    ''' Like every control field here, this one holds Nothing until a control is assigned, and no
    ''' Handles clause fires for it before then.
    ''' </summary>
    Private WithEvents Label20 As System.Windows.Forms.Label
End Class
