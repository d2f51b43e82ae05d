' Holds application-wide helpers: a bit-flag structure for a line item's serial, lot and
' auto-prompt tracking, the Status enum with its names, parsing and grid styles, version and link
' settings, error logging, and the startup routine. VMain drives startup. It sets the error mode,
' upgrades settings, shows the splash, builds MainForm and runs it, and any exception that escapes
' goes to LogError. SetBrushes fills the shared style array that StatusToCellStyle and
' StatusToLabelColor later read. Status names, help loading and the message-box LogError all read
' the shared base object, so it must be assigned first.
Imports System.IO

''' <summary>
''' Wraps a Type value whose members are single bits that can be combined, so one byte records
''' several tracking options at once.
''' </summary>
Friend Structure LineItemDetailType
  Public m_value As Type
  Public Enum Type As Byte
    None = 0
    Serial = 1
    Lot = 2
    AutoPrompt = 4
  End Enum

  Public Sub New(ByVal val As Type)
    m_value = val
  End Sub
  ''' <summary>
  ''' Builds the flags by OR-ing one bit per true argument; for example (True, False, True) gives 1
  ''' Or 4 = 5, so IsSerial and IsAutoPrompt are true and IsLot is false.
  ''' </summary>
  Public Sub New(ByVal Serial As Boolean, ByVal Lot As Boolean, ByVal AutoPrompt As Boolean)
    Value = Type.None
    If Serial Then Value = Type.Serial
    If Lot Then Value = Value Or Type.Lot
    If AutoPrompt Then Value = Value Or Type.AutoPrompt
  End Sub

  Public Property Value() As Type
    Get
      Return m_value
    End Get
    Set(ByVal vNewValue As Type)
      m_value = vNewValue
    End Set
  End Property

  Public Shared Widening Operator CType(ByVal v As LineItemDetailType) As Byte
    Return v.m_value
  End Operator

  ''' <summary>
  ''' Accepts any byte without checking it, so bits outside the three named flags are kept in the
  ''' value.
  ''' </summary>
  Public Shared Narrowing Operator CType(ByVal v As Byte) As LineItemDetailType
    Return New LineItemDetailType(CType(v, Type))
  End Operator

  Public Shared Widening Operator CType(ByVal v As LineItemDetailType) As Type
    Return v.m_value
  End Operator

  Public Shared Narrowing Operator CType(ByVal v As Type) As LineItemDetailType
    Return New LineItemDetailType(v)
  End Operator

  Public ReadOnly Property IsSerial() As Boolean
    Get
      Return CType((m_value And Type.Serial), Byte) > 0
    End Get
  End Property
  Public ReadOnly Property IsLot() As Boolean
    Get
      Return CType((m_value And Type.Lot), Byte) > 0
    End Get
  End Property
  Public ReadOnly Property IsAutoPrompt() As Boolean
    Get
      Return CType((m_value And Type.AutoPrompt), Byte) > 0
    End Get
  End Property
  ''' <summary>
  ''' Masks with 3, so this is true when either the Serial or the Lot bit is set, not only when both
  ''' are.
  ''' </summary>
  Public ReadOnly Property IsSerialAndLot() As Boolean
    Get
      Return CType((m_value And 3), Byte) > 0
    End Get
  End Property

  ''' <summary>
  ''' Only the Serial and Lot bits take part here, so an AutoPrompt bit on its own does not change
  ''' the result.
  ''' </summary>
  Public ReadOnly Property IsDisabled() As Boolean
    Get
      Return (m_value And 3) = False
    End Get
  End Property

  Public ReadOnly Property TabLabel() As String
    Get
      If IsSerial Then
        If IsLot Then
          Return "Serial & Lot Numbers"
        End If
        Return "Serial Numbers"
      End If
      ' Reached whenever the Serial bit is clear, including when the Lot bit is clear too.
      Return "Lot Numbers"
    End Get
  End Property

End Structure
Public Module Globals

  Private Declare Function Beep Lib "kernel32" (ByVal dwFreq As Integer, ByVal dwDuration As Integer) As Boolean
  Public Function SerialLotTypeToLabel(ByVal s As SerialLotType) As String
    Select Case s
      Case SerialLotType.Lot : Return My.Settings.LotPrefix
      Case SerialLotType.Serial : Return My.Settings.SerialPrefix
      Case Else : Return My.Settings.NonePrefix
    End Select
  End Function

  Dim m_Version As String
#Region "Error Mode stuff"
  Public Enum ErrorModes As UInteger
    SYSTEM_DEFAULT = &H0
    SEM_FAILCRITICALERRORS = &H1
    SEM_NOALIGNMENTFAULTEXCEPT = &H4
    SEM_NOGPFAULTERRORBOX = &H2
    SEM_NOOPENFILEERRORBOX = &H8000
  End Enum 'ErrorModes 

  Declare Function SetErrorMode Lib "kernel32" (ByVal uMode As ErrorModes) As ErrorModes
#End Region
  ''' <summary>
  ''' Holds seven styles, one per Status value, so a Status can be used directly as an index (Open =
  ''' 0 through NonScanable = 6).
  ''' </summary>
  Private m_cs() As DataGridViewCellStyle = {New DataGridViewCellStyle, New DataGridViewCellStyle, New DataGridViewCellStyle, New DataGridViewCellStyle, New DataGridViewCellStyle, New DataGridViewCellStyle, New DataGridViewCellStyle}
  Public isClosing As Boolean = False
  Public Sub PCBeep()
    Try
      Beep(1000, 100)
    Catch ex As DllNotFoundException
      ' Off Windows there is no kernel32 to beep with.
    End Try
  End Sub

  ''' <summary>
  ''' Only Closed, Completed, Over and NonScanable get colors here, so the other statuses keep empty
  ''' colors, which StatusToLabelColor turns into window defaults; NonScanable's selection colors
  ''' are left unset.
  ''' </summary>
  Public Sub SetBrushes()

    With m_cs(Status.Closed)
      .ForeColor = My.Settings.CFore
      .SelectionForeColor = My.Settings.CFore

      .BackColor = My.Settings.CBack
      .SelectionBackColor = My.Settings.CBack
    End With

    With m_cs(Status.Completed)
      .ForeColor = My.Settings.CFore
      .SelectionForeColor = My.Settings.CFore

      .BackColor = My.Settings.CBack
      .SelectionBackColor = My.Settings.CBack
    End With

    With m_cs(Status.Over)
      .ForeColor = My.Settings.OFore
      .SelectionForeColor = My.Settings.OFore

      .BackColor = My.Settings.OBack
      .SelectionBackColor = My.Settings.OBack
    End With

    With m_cs(Status.NonScanable)
      .ForeColor = My.Settings.NSFore
      .BackColor = My.Settings.NSBack
    End With

  End Sub

  ''' <summary>
  ''' Pair each brush from here with UnGetBrush, which disposes only non-system brushes, because
  ''' system brushes are shared and must stay alive.
  ''' </summary>
  Public Function GetBrush(ByVal c As Color) As Brush
    If (c.IsSystemColor) Then
      Return SystemBrushes.FromSystemColor(c)
    End If
    Return New SolidBrush(c)
  End Function

  Public Sub UnGetBrush(ByRef b As SolidBrush)
    If Not b.Color.IsSystemColor Then b.Dispose()
  End Sub

  Public Enum Status As Byte
    Open = 0
    Closed
    Completed
    [Short]
    Over
    CheckedOut
    NonScanable
  End Enum 'Status 

  Public Function StatusToString(ByVal st As Status, Optional ByVal NullText As String = "") As String
    ' Static, so the array is built once on the first call and keeps the CompletedInFull text base
    ' had at that moment; later changes to that text are not picked up.
    Static names As String() = New String() {"Open", "Closed", globals.base.CompletedInFull, "Short", "Over", "Checked Out", "Non-Scannable"}
    ' Any value past the array's end, for example a byte of 7, throws and returns NullText
    ' instead.
    Try
      Return names(st)
    Catch ex As Exception
      Return NullText
    End Try
  End Function

  Public Function StringToStatus(ByVal s As String) As Status
    ' Comparison ignores case and surrounding spaces, and any unmatched text, including an empty
    ' string, becomes NonScanable.
    Select Case s.ToUpper.Trim
      Case "OPEN" : Return Status.Open
      Case "CLOSED" : Return Status.Closed
      Case globals.base.CompletedInFull.ToUpper : Return Status.Completed
      Case "SHORT" : Return Status.Short
      Case "OVER" : Return Status.Over
      Case "CHECKED OUT" : Return Status.CheckedOut
      Case Else : Return Status.NonScanable
    End Select
  End Function

  ''' <summary>
  ''' An index past the seven styles throws, and the NonScanable style is returned instead.
  ''' </summary>
  Public Function StatusToCellStyle(ByVal st As Status) As DataGridViewCellStyle
    Try
      Return m_cs(st)
    Catch ex As Exception
      Return m_cs(Status.NonScanable)
    End Try
  End Function

  Public Sub StatusToLabelColor(ByVal st As Status, ByRef label As Label)
    Dim cs As DataGridViewCellStyle = StatusToCellStyle(st)
    If cs.BackColor = Color.Empty Then
      label.BackColor = SystemColors.Window
    Else
      label.BackColor = cs.BackColor
    End If
    If cs.ForeColor = Color.Empty Then
      label.ForeColor = SystemColors.WindowText
    Else
      label.ForeColor = cs.ForeColor
    End If
    cs = Nothing
  End Sub

#Region "Version and Major Versions Code"
  ReadOnly Property Major() As Byte
    Get
      Return m_Major
    End Get
  End Property
  Private m_Major As Byte
  ''' <summary>
  ''' Major comes from the text before the first dot: "3.2.1" gives Major 3. If that conversion
  ''' fails, for example "300.1" overflows a Byte or "abc" is not a number, neither Major nor
  ''' Version changes.
  ''' </summary>
  Property Version() As String
    Get
      Return m_Version
    End Get
    Set(ByVal Value As String)
      Try
        m_Major = CType(Value.Split("."c)(0), Integer)
        m_Version = Value
      Catch ex As Exception
      End Try
    End Set
  End Property
#End Region

  Public base As AccountBaseClass
  Public DbConn As System.Data.OleDb.OleDbConnection
  Public AppPath As String

  Private m_links As IxrorelIPC.CommonSettings(Of LinksList)

  ''' <summary>
  ''' Creates the shared settings store on first read, in the common application data folder, seeded
  ''' with an empty LinksList.
  ''' </summary>
  ReadOnly Property Links() As LinksList
    Get
      If m_links Is Nothing Then
        m_links = New IxrorelIPC.CommonSettings(Of LinksList)(Environment.SpecialFolder.CommonApplicationData, "Verificaion_Links", New LinksList)
      End If
      Return m_links.Value
    End Get
  End Property
  Property LookUpLink() As String
    Get
      Return Links.LookUpLink
    End Get
    Set(ByVal Value As String)
      ' Reading Links first ensures m_links exists before Save is called.
      Links.LookUpLink = Value
      m_links.Save()
    End Set
  End Property
#Region "Version information"

  ''' <summary>
  ''' Builds a new register object on every read, and any failure, including a stored value that is
  ''' not a number, yields -1.
  ''' </summary>
  ReadOnly Property CopyNumber() As Integer
    Get
      Dim MyRegister As New IxrorelRegisterLib2005.ComRegister(My.Application.Info.ProductName, 15, My.Application.Info.Version.Major, False)
      Try
        Return CInt(MyRegister.GetWinKeyStr("Copy"))
      Catch ex As Exception
        Return -1
      Finally
        MyRegister = Nothing
      End Try
    End Get
  End Property

  ''' <summary>
  ''' m_links is only created by the Links getter, so call this after Links or LookUpLink has been
  ''' read at least once.
  ''' </summary>
  Public Sub SaveLinks()
    m_links.Save()
  End Sub
#End Region

#Region "Error Logging"

  Public Sub LogError(ByVal exc As Exception, Optional ByVal message As Boolean = True)
    Dim f As StreamWriter = Nothing
    Dim ret As String
    Try
      ' Opens the log for appending with a one-character buffer, so text reaches the file almost
      ' at once even if a later write fails.
      f = New StreamWriter(Application.StartupPath & "\ErrorLog.Log", True, System.Text.Encoding.Default, 1)
      f.WriteLine("Error: **********************************************")
      f.Write(base.ProgramName & " " & globals.m_Version & " Terminated:" & Now.ToShortDateString & "-" & Now.ToLongTimeString)
      WriteLog(f, exc, f.NewLine & vbTab)
      f.WriteLine()
      f.WriteLine("Settings: *******************************************")
      WriteSettings(f, f.NewLine & vbTab)
      f.WriteLine()
      f.WriteLine("End - Error: ****************************************")
      ret = vbNewLine & "The Error Written to a Log File: " & vbNewLine & Application.StartupPath & "\ErrorLog.Log"
    Catch ex As Exception
      ret = vbNewLine & exc.Message & vbNewLine & "Log File Could Not Be Written"
    End Try
    ' f is still Nothing if the writer could not be created, so Close gets its own Try.
    Try : f.Close() : Catch ex As Exception : End Try
    ' The message box and Notepad appear even when writing failed, and ret then says so.
    If message Then
      MsgBox(base.ProgramName & " Has Ended Due to an Error" & ret, MsgBoxStyle.Critical, "Critical Error")
      Process.Start("notepad", Application.StartupPath & "\ErrorLog.Log")
    End If
  End Sub

  Private Sub WriteLog(ByVal f As StreamWriter, ByVal exc As Exception, Optional ByVal prefix As String = vbNewLine)
    ' Line breaks inside the text are replaced by the prefix, so multi-line sources, messages and
    ' stack traces stay indented under their heading.
    f.Write(prefix & "Source: " & Replace(exc.Source & "::" & exc.TargetSite.DeclaringType.Name & "." & exc.TargetSite.Name, vbNewLine, prefix))
    f.Write(prefix & "Msg: " & Replace(exc.Message, vbNewLine, prefix))
    If exc.InnerException IsNot Nothing Then
      f.Write(prefix & "Inner Exception: *****************")
      Try
        ' Each inner exception adds one more tab, and a failure while writing it is recorded as
        ' "Failed" so the outer stack trace is still written.
        WriteLog(f, exc.InnerException, prefix & vbTab)
      Catch ex As Exception
        f.Write("Failed")
      End Try
      f.Write(prefix & "End - Inner Exception: ***********")
    End If
    f.Write(prefix & "Stack: ***************************")
    f.Write(prefix & vbTab & Replace(exc.StackTrace, vbNewLine, prefix & vbTab))
    f.Write(prefix & "End - Stack: *********************")
  End Sub

  Private Sub WriteSettings(ByVal f As StreamWriter, Optional ByVal prefix As String = vbNewLine)
  End Sub
#End Region

  Public Sub VMain()
    Try
      SetErrorMode(ErrorModes.SEM_FAILCRITICALERRORS)
    Catch ex As DllNotFoundException
      ' Off Windows there is no kernel32, and no such dialog boxes to suppress.
    End Try
    ' Upgrade runs while the flag is true, and clearing and saving it keeps later starts from
    ' upgrading again.
    If My.Settings.UpgradeSettings Then
      My.Settings.Upgrade()
      My.Settings.UpgradeSettings = False
      My.Settings.Save()
    End If
    Application.EnableVisualStyles()

    ' The splash's run result is read before MainForm is built, and the splash is closed only
    ' after MainForm has been constructed.
    Dim f As Splash = New Splash, run As Boolean = f.run, m As MainForm
    base.LoadHelp()
    m = New MainForm
    f.Close()
    f.Dispose()
    If run Then
      Try
        Application.Run(m)
      Catch exc As Exception
        LogError(exc)
      End Try
    End If
  End Sub
  ''This function formats floats and doubles to 6 decimal places.
  Public Function FixFloat(ByVal x As Double) As Double
    ' Rounds by way of text: 1.23456789 formats as "1.234568", which converts back to 1.234568.
    Return Format(x, "0.000000")
  End Function

  ''This function formats decimals to 6 decimal places.
  Public Function FixFloat(ByVal x As Decimal) As Decimal
    Return Format(x, "0.000000")
  End Function

  Public Sub LogError(ByVal ex As Exception, ByVal func As String)
    Try
      Dim indent As String
      ' Appends to VerBaseErrorLog.txt under AppPath, so AppPath must already be set.
      My.Computer.FileSystem.WriteAllText(AppPath & "\VerBaseErrorLog.txt", Now.ToString & " " & func & " error: " & ex.Message & vbNewLine, True)
      indent = vbTab
      ' Each inner exception is written on its own line, indented one tab deeper than the last:
      ' the first inner one gets two tabs, the next three.
      Do Until ex.InnerException Is Nothing
        ex = ex.InnerException
        indent &= vbTab
        My.Computer.FileSystem.WriteAllText(AppPath & "\VerBaseErrorLog.txt", indent & "Inner exception: " & ex.Message & vbNewLine, True)
      Loop
    Catch ex1 As Exception
      MsgBox(ex1.Message, MsgBoxStyle.Critical, "Logging Error")
    End Try
  End Sub

  Public Sub LogError(ByVal mess As String, ByVal func As String)
    Try
      My.Computer.FileSystem.WriteAllText(AppPath & "\VerBaseErrorLog.txt", Now.ToString & " " & func & ": " & mess & vbNewLine, True)
    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Critical, "Logging Error")
    End Try
  End Sub
End Module
