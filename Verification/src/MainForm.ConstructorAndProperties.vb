' Builds the main window and keeps its caption, list filters, scanner port and locked or visible
' controls in step with a set of private fields. The constructor ensures the Remote folders exist,
' runs the designer setup, points the OleDb commands at the shared DbConn, binds the message grids
' to their views, loads settings and the current transaction, and hides help menus when no help
' file exists. Most properties write a field and then push the change out: caption parts go
' through SetTitle, and filter flags rebuild the DVList and DVDetail row filters. Three list
' filter flags share bits of m_Filter.
Imports System.Data.OleDb
Imports System.IO
Imports System.IO.Ports
Imports System.Text
Imports Verification.Globals

Partial Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Fields"
    ''' <summary>
    ''' Title, file and user parts that SetTitle combines into the window caption.
    ''' </summary>
    Private m_Title As String = ""
    Private m_File As String = ""
    Private m_User As String = ""
    ''' <summary>
    ''' Transaction ID that SetDetailFilter uses to limit DVDetail to that transaction's rows.
    ''' </summary>
    Private txn As String = ""
    Private m_ShowNS As Boolean = True
    Private m_ShowColors As Boolean = False
    Private m_showsites As Boolean = True
    Private m_showshipon As Boolean = False
    Private m_binvis As Boolean = False
    Private m_ubinvis As Boolean = True
    Private m_scannersuspended As Boolean = False

    Private WithEvents LblBin As System.Windows.Forms.Label

#End Region

#Region "Constructors"
    Sub New()
        base = Globals.base
        ' Remote\Temp is created only together with Remote, so an existing Remote without Temp is
        ' left unchanged.
        If Not Directory.Exists(AppPath & "\Remote") Then
            Directory.CreateDirectory(AppPath & "\Remote")
            Directory.CreateDirectory(AppPath & "\Remote\Temp")
        End If
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        LIQtyEnterVisible = False
        ' Marks the scanned quantity column as the one the detail status column colours.
        DGCDetailStatus.ColorColumns = New DataGridViewColumn() {DGCDetailScanQty}
        InitDatabase()

        ' Groups the address labels and the report buttons into arrays so later code can set them
        ' by index.
        Addr1 = New Label() {LblAddr1, LblAddr2, LblAddr3, LblAddr4, LblAddr5}
        Addr2 = New Label() {LblAddr6, LblAddr7, LblAddr8, LblAddr9, LblAddr10}
        UpdateBt = New Button() {BtReportSelect, BtReportUnselect}



        ' Clearing DataSource first means the grid drops any earlier binding before it attaches
        ' the view.
        GridMessages.DataSource = Nothing
        GridMessages.DataSource = DVReportMessages

        GridSelectedMessages.DataSource = Nothing
        GridSelectedMessages.DataSource = DVReportSelected

        LoadOnceSettings()
        LoadTxn(Nothing)
        ' The port is created closed; ScannerOn opens it with the saved serial settings.
        ComScannerDetail = New SerialPort


        base.SetupHelp(HelpProvider, Me)


        ' Without a help file the help menu entries are hidden rather than left to fail.
        If Not base.HasHelpFile Then
            MuHelpHelp.Visible = False
            MenuItem5.Visible = False
        End If

        LoadCrystal()
        SetMenuMode()
    End Sub

    Private Sub InitDatabase()



        OleDbDeleteCommand2.Connection = DbConn
        OleDbDeleteCommand3.Connection = DbConn
        OleDbDeleteCommand4.Connection = DbConn
        OleDbDeleteCommand5.Connection = DbConn
        OleDbInsertCommand2.Connection = DbConn
        OleDbInsertCommand3.Connection = DbConn
        OleDbInsertCommand4.Connection = DbConn
        OleDbInsertCommand5.Connection = DbConn
        OleDbSelectCommand2.Connection = DbConn
        OleDbSelectCommand3.Connection = DbConn
        OleDbSelectCommand4.Connection = DbConn
        OleDbSelectCommand5.Connection = DbConn
        OleDbUpdateCommand2.Connection = DbConn
        OleDbUpdateCommand3.Connection = DbConn
        OleDbUpdateCommand4.Connection = DbConn
        OleDbUpdateCommand5.Connection = DbConn
        OleDbCommand1.Connection = DbConn
        OleDbCommand2.Connection = DbConn
        OleDbCommand3.Connection = DbConn
        OleDbCommand4.Connection = DbConn
        OleDbCommand5.Connection = DbConn
        OleDbCommand6.Connection = DbConn
        OleDbCommand7.Connection = DbConn
        OleDbCommand8.Connection = DbConn
        OleDbUpdateCommand1.Connection = DbConn
        OleDbInsertCommand1.Connection = DbConn
        OleDbSelectCommand1.Connection = DbConn
        OleDbDeleteCommand1.Connection = DbConn
        comGetIDValue.Connection = DbConn
        ComDelete.Connection = DbConn


    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Raised before any components are disposed, so code that runs during teardown can check
        ' isClosing.
        isClosing = True
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

#Region "Properties Events and Event Handlers"

#Region "ScanerEtc"
    ''' <summary>
    ''' The port is passed in, so the same open and close logic serves any SerialPort. Sets are
    ''' ignored while loading or when the port is already in the requested state. Opening happens
    ''' only when My.Settings.ScSerial is on.
    ''' </summary>
    Private Property ScannerOn(ByVal ComPort As SerialPort) As Boolean
        Get
            Return ComPort.IsOpen
        End Get
        Set(ByVal Value As Boolean)
            If loading Then Exit Property
            If ComPort.IsOpen = Value Then Exit Property
            If Value Then
                If My.Settings.ScSerial Then
                    portout = ""
                    ' Flow on selects XOnXOff handshaking, otherwise none.
                    ComPort.Handshake = IIf(My.Settings.Flow, Handshake.XOnXOff, Handshake.None)
                    ComPort.PortName = My.Settings.Port
                    ComPort.BaudRate = My.Settings.Baud
                    ComPort.DataBits = My.Settings.Databits
                    ComPort.Parity = My.Settings.Parity
                    ComPort.StopBits = My.Settings.StopBits
                    ' A read that waits 1500 ms without data throws a timeout.
                    ComPort.ReadTimeout = 1500
                    m_BreakCRLF = My.Settings.CRLF
                    m_SendAck = My.Settings.Ack
                    Try
                        ComPort.Open()
                        ' Drops bytes buffered before the open so they are not read as a scan.
                        ComPort.DiscardInBuffer()
                    Catch ex As Exception
                        Try
                            ComPort.Close()
                        Catch ex2 As Exception
                        End Try
                        ' Answering Yes clears ScSerial, so later attempts to turn the scanner on
                        ' do nothing until it is enabled again.
                        If MsgBox("Could Not Open Scanner" & vbCrLf & "Would You Like to Disable It?", MsgBoxStyle.YesNo, "Scanner Failed") = MsgBoxResult.Yes Then
                            My.Settings.ScSerial = False
                        End If
                    End Try
                End If
            Else
                ' The scan timer is stopped before the port closes; errors from Close are ignored.
                DetailScanTimer.Enabled = False

                Try
                    ComPort.Close()
                Catch ex As Exception

                End Try
            End If

        End Set
    End Property
#End Region

#Region "Strings"
    ''' <summary>
    ''' Hides the form's Text: the getter returns only the bare title, while MyBase.Text receives
    ''' the full caption built by SetTitle.
    ''' </summary>
    Public Shadows Property Text() As String
        Get
            Return m_Title
        End Get
        Set(ByVal Value As String)
            m_Title = Value
            SetTitle()
        End Set
    End Property

    Private Property File() As String
        Get
            Return m_File
        End Get
        Set(ByVal Value As String)
            m_File = Value
            SetTitle()
        End Set
    End Property

    Private Property User() As String
        Get
            Return m_User
        End Get
        Set(ByVal Value As String)
            m_User = Value
            SetTitle()
        End Set
    End Property

    ''' <summary>
    ''' With users enabled, title T, file F and user U give "T - F As U"; without users they give "F
    ''' - T As U". An empty file or user leaves out that part.
    ''' </summary>
    Private Sub SetTitle()
        Dim tt As String
        tt = m_Title
        If base.HasUsers Then
            If m_File <> "" Then tt &= " - " & m_File
        Else
            If m_File <> "" Then tt = m_File & " - " & tt
        End If

        If m_User <> "" Then
            tt &= " As " & m_User
        End If
        MyBase.Text = tt
    End Sub


#End Region 'Strings

#Region "List"

#Region "Filters  "

    ''' <summary>
    ''' Only a real change refilters both views and updates both status columns.
    ''' </summary>
    Private Property ShowNonScanable() As Boolean
        Get
            Return m_ShowNS
        End Get
        Set(ByVal Value As Boolean)
            If m_ShowNS <> value Then
                m_ShowNS = Value
                SetListFilter()
                SetDetailFilter()
                DGCListStatus.ShowNonScan = Value
                DGCDetailStatus.ShowNonScan = Value
            End If
        End Set
    End Property


    ''' <summary>
    ''' Starts from rows with a status and adds one exclusion per unchecked status box. With
    ''' non-scannables shown and only Show Closed unchecked, the filter is "(Not Status is Null) AND
    ''' Status &lt;&gt; n", where n is the byte value of Status.Closed. Nothing happens while
    ''' loading.
    ''' </summary>
    Private Sub SetListFilter()
        If loading Then Exit Sub

        Dim sfilt As New StringBuilder
        sfilt.Append("(Not Status is Null)")
        If Not m_ShowNS Then
            sfilt.Append(" AND Status <> ")
            sfilt.Append(CByte(Status.NonScanable))
        End If
        If Not ChCheckedOut.Checked Then
            sfilt.Append(" AND Status <> ")
            sfilt.Append(CByte(Status.CheckedOut))
        End If
        If Not ChShowClosed.Checked Then
            sfilt.Append(" AND Status <> ")
            sfilt.Append(CByte(Status.Closed))
        End If
        If Not ChShowFilled.Checked Then
            sfilt.Append(" AND Status <> ")
            sfilt.Append(CByte(Status.Completed))
        End If
        If Not ChShowOpen.Checked Then
            sfilt.Append(" AND Status <> ")
            sfilt.Append(CByte(Status.Open))
        End If
        If Not ChShowOver.Checked Then
            sfilt.Append(" AND Status <> ")
            sfilt.Append(CByte(Status.Over))
        End If
        If Not ChShowShort.Checked Then
            sfilt.Append(" AND Status <> ")
            sfilt.Append(CByte(Status.Short))
        End If

        If ShipViaFilter Then
            sfilt.Append(" AND (Not ShipMethod Is Null)")
        End If
        If ToBePrintedFilterOn Then
            sfilt.Append(" AND IsToBePrinted = ")
            ' A Boolean appends as True or False, which the DataView expression reads as a
            ' literal.
            sfilt.Append(ToBePrintedFilterDir)
        End If
        If ShowShipOn AndAlso ChShowShipDate.Checked Then
            ' Dates use invariant MM/dd/yyyy inside # marks. The range runs from the chosen day up
            ' to, but not including, the next day, so the whole chosen day matches whatever its
            ' time of day.
            sfilt.Append(" AND DDate >= #")
            sfilt.Append(DPShip.Value.Date.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture))
            sfilt.Append("# AND DDate < #")
            sfilt.Append(DPShip.Value.Date.AddDays(1).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture))
            sfilt.Append("#")
        End If
        Try
            ' The filter is assigned only when the text differs, so the view is not refiltered
            ' needlessly; an exception from the assignment is swallowed.
            If DVList.RowFilter <> sfilt.ToString() Then DVList.RowFilter = sfilt.ToString()
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Unlike SetListFilter, this also runs while loading.
    ''' </summary>
    Private Sub SetDetailFilter()
        Try
            If Not m_ShowNS Then
                DVDetail.RowFilter = "TxnID = '" & txn & "' AND Status <> " & CByte(Status.NonScanable)
            Else
                DVDetail.RowFilter = "TxnID = '" & txn & "'"
            End If
        Catch ex As Exception
        End Try


    End Sub

    ''' <summary>
    ''' A change is passed to the detail status column and to RowView.
    ''' </summary>
    Private Property ShowGridColors() As Boolean
        Get
            Return m_ShowColors
        End Get
        Set(ByVal Value As Boolean)
            If m_ShowColors <> Value Then
                m_ShowColors = Value
                DGCDetailStatus.ShowColors = Value
                RowView.ShowColors = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' m_Filter bits: 4 is the ship-via filter, 1 turns the to-be-printed filter on, and 2 is its
    ''' wanted value. For example, m_Filter = 5 adds both "Not ShipMethod Is Null" and
    ''' "IsToBePrinted = False". Xor can toggle the bit because the guard only lets it run when the
    ''' bit differs from the wanted value.
    ''' </summary>
    Private Property ShipViaFilter() As Boolean
        Get
            Return (0 <> (m_Filter And 4))

        End Get
        Set(ByVal Value As Boolean)
            If Value <> ShipViaFilter Then
                m_Filter = m_Filter Xor 4
                SetListFilter()
            End If

        End Set
    End Property
    Private Property ToBePrintedFilterOn() As Boolean
        Get
            Return (0 <> (m_Filter And 1))
        End Get
        Set(ByVal value As Boolean)
            If value <> ToBePrintedFilterOn Then
                m_Filter = m_Filter Xor 1
                SetListFilter()
            End If
        End Set
    End Property
    Private Property ToBePrintedFilterDir() As Boolean
        Get
            Return (0 <> (m_Filter And 2))
        End Get
        Set(ByVal value As Boolean)
            If value <> ToBePrintedFilterDir Then
                m_Filter = m_Filter Xor 2
                SetListFilter()
            End If
        End Set
    End Property
#End Region 'Filters


#End Region 'List

#Region "Detail"

    Private Property Beeps() As Boolean
        Get
            Return m_Beeps
        End Get
        Set(ByVal Value As Boolean)
            m_Beeps = Value
        End Set
    End Property


#End Region 'Detail

#Region "Private Import"


    ''' <summary>
    ''' While locked, only Cancel and Done stay usable: the list and report tabs and the company,
    ''' transfer and properties menus are disabled. SetMenuMode then runs for the new state.
    ''' </summary>
    Private Property ScanLock() As Boolean
        Get
            Return m_ScanLock
        End Get
        Set(ByVal Value As Boolean)
            If m_ScanLock <> Value Then
                m_ScanLock = Value
                TabPageList.Enabled = Not Value
                TabPageReport.Enabled = Not Value
                BtCancel.Enabled = Value
                BtDone.Enabled = Value
                MuProperties.Enabled = Not Value
                MuNewCompany.Enabled = Not Value
                MuTransfers.Enabled = Not Value
                MuRemoteScanTerminal.Enabled = Not Value
                MuCloudTransfers.Enabled = Not value
                SetMenuMode()
            End If
        End Set
    End Property

#End Region 'Private Import

#Region "Sites"


    ''' <summary>
    ''' After DASite writes a row, UpdateDataSetSiteNames is called on that SitesRow.
    ''' </summary>
    Private Sub DASite_RowUpdated(ByVal sender As Object, ByVal e As System.Data.OleDb.OleDbRowUpdatedEventArgs) Handles DASite.RowUpdated
        CType(e.Row, QBData.SitesRow).UpdateDataSetSiteNames()
    End Sub
    ''' <summary>
    ''' Hiding sites also sets row 1 of TableLayoutPanel2 to height 0, which collapses the space
    ''' left by the hidden labels; showing them sets it back to 16.
    ''' </summary>
    Private Property ShowSites() As Boolean
        Get
            Return m_showsites
        End Get
        Set(ByVal Value As Boolean)
            If Value <> m_showsites Then
                m_showsites = Value

                CmbSite.Visible = Value
                LblSite.Visible = Value
                DGCUpdate1SiteName.Visible = Value
                DGCUpdate2SiteName.Visible = Value
                LblDetailSite.Visible = Value
                LblDetailSiteLbl.Visible = Value
                If Value Then
                    TableLayoutPanel2.RowStyles.Item(1).Height = 16
                Else
                    TableLayoutPanel2.RowStyles.Item(1).Height = 0
                End If
            End If
        End Set
    End Property

#End Region


#End Region 'Properties Events and Event Handlers

#Region "Scanner"
#Region "ComScanner"

    ''' <summary>
    ''' Declared WithEvents so that handlers using Handles can receive the port's events; the
    ''' constructor assigns the instance.
    ''' </summary>
    Private WithEvents ComScannerDetail As SerialPort

#End Region 'ComScanner

#End Region 'Scanner

End Class
