' Enums and small types that the verification code and the QuickBooks base (QBAccountBase) use by name.

''' <summary>
''' Serial/lot kind of a line-item value, stored as a Byte (UpdateLI.SLType). The slt names are
''' the spelling the QuickBooks base uses for the same values.
''' </summary>
Public Enum SerialLotType As Byte
    None = 0
    Serial = 1
    Lot = 2
    sltNone = None
    sltSerial = Serial
    sltLot = Lot
End Enum

''' <summary>
''' Kind of a scan error, stored as a Byte in ScanErrors.Type.
''' </summary>
Public Enum ScanErrorCode As Byte
    ScanNotFound
    Remove
    Add
    Over
    RemoveOnZero
    Full
    LIExisits
    LIMissing
    LIOver
End Enum

''' <summary>
''' ScanErrors.Status: a new error is Txn until the user acknowledges it (Ack).
''' </summary>
Public Enum ScanStatus As Byte
    Txn = 0
    Ack = 1
End Enum

''' <summary>
''' Status of a transaction line; the same values as Globals.Status.
''' </summary>
Public Enum ItemStatus As Byte
    Open = Status.Open
    Closed = Status.Closed
    Completed = Status.Completed
    [Short] = Status.Short
    Over = Status.Over
    CheckedOut = Status.CheckedOut
    NonScanable = Status.NonScanable
End Enum

''' <summary>
''' How scan differences are reported (My.Settings.UpdateType): printed, sent as a to-do, or
''' entered as new transactions.
''' </summary>
Public Enum UpdateType As Short
    Print = 0
    ToDo = 1
    [New] = 2
End Enum

''' <summary>
''' FrmGetTxn.Type: fetch by date range (tab 0) or by reference-number range (tab 1).
''' </summary>
Public Enum fgType As Integer
    ByDate = 0
    ByRefN = 1
End Enum
