' Declares what an accounting back end must provide: identity details, a settings form, setup
' state with change events, Open and Close, and the exchange of items, groups, alternate barcodes,
' employees, inventory counts and barcode updates through the Items typed tables. Implementers
' must also be disposable.
Option Explicit On
Option Strict On

Public Interface IAccountSource
Inherits IDisposable

    Sub Init()

    ReadOnly Property Assembly() As System.Reflection.Assembly

    ReadOnly Property Name() As String
    ReadOnly Property AccountingName() As String
    ReadOnly Property Version() As System.Version
    ReadOnly Property Provider() As String
    ReadOnly Property Guid() As Guid
    ReadOnly Property Settings() As Windows.Forms.Form
    ReadOnly Property SettingsType() As System.Type

    ReadOnly Property IsSetup() As Boolean
    ReadOnly Property SourceLabel() As String
    ReadOnly Property CurrentSourceName() As String
    ReadOnly Property CanDisplayInvCount() As Boolean
    ReadOnly Property HasAltBarcodes() As Boolean

    Event IsSetupChanged(ByVal source As Object, ByVal e As System.EventArgs)
    Event CurrentSourceNameChanged(ByVal source As Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' A caller that omits the argument passes True for readonly.
    ''' </summary>
    Function Open(Optional ByVal [readonly] As Boolean = True) As Boolean
    Sub Close()

    ''' <summary>
    ''' The alternate-barcode and group tables are passed in alongside the items table that comes
    ''' back.
    ''' </summary>
    Function GetItems(ByVal AltTable As Items.AltBarcodeDataTable, ByVal GrpTable As Items.GroupsDataTable) As Items.ItemsDataTable
    Function GetEmployees() As String()
    Function SetInvCount(ByVal Memo As String, ByVal Updates As Items.InvUpdatesDataTable) As String
    Function SetBarcodes(ByVal Updates As Items.BarcodeUpdatesDataTable) As Boolean
    Sub DisplayInvCount(ByVal txnid As String)

End Interface
