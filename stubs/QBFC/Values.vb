' Stand-in for QuickBooks' QBFC 12 COM interop: the value holders of a request or a returned object
' (one class serves every QBFC value type: strings, IDs, booleans, numbers, dates, enumerations) and
' the lists of strings or AssignToObject values a request carries.
Imports System.Globalization

''' <summary>
''' Keeps one QBFC value of any type in a single Object field: each typed SetValue stores its
''' argument there, each typed GetValue converts it back, and IsSet is true once the field is not
''' Nothing. SetDate cuts the value to its date part and marks it date-only, which makes GetAsString
''' write yyyy-MM-dd rather than the full date and time. GetAsString also writes booleans as true or
''' false and enumerations through EnumText. QBList keeps strings and AssignToObject values in one
''' list, and Texts turns each item into text by wrapping it in a QBValue.
''' </summary>
Friend Class QBValue
    Implements IQBStringType, IQBIDType, IQBGUIDType, IQBBoolType, IQBIntType, IQBDateType, IQBDateTimeType,
        IQBFloatType, IQBQuanType, IQBAmountType,
        IENiterator, IENDataExtType, IENOtherDataExtType, IENTxnDisplayModType, IENIsTrackingSerialOrLotNumber

    Private m_value As Object
    Private m_dateOnly As Boolean

    Public Sub New()
    End Sub

    Public Sub New(ByVal value As Object, Optional ByVal dateOnly As Boolean = False)
        m_value = value
        m_dateOnly = dateOnly
    End Sub

    ''' <summary>The value as set, or Nothing while unset.</summary>
    Public ReadOnly Property Value() As Object
        Get
            Return m_value
        End Get
    End Property

    Public ReadOnly Property DateOnly() As Boolean
        Get
            Return m_dateOnly
        End Get
    End Property

    Public Function IsSet() As Boolean Implements IQBStringType.IsSet, IQBIDType.IsSet, IQBGUIDType.IsSet, IQBBoolType.IsSet,
        IQBIntType.IsSet, IQBDateType.IsSet, IQBDateTimeType.IsSet, IQBFloatType.IsSet, IQBQuanType.IsSet, IQBAmountType.IsSet,
        IENiterator.IsSet, IENDataExtType.IsSet, IENOtherDataExtType.IsSet, IENTxnDisplayModType.IsSet, IENIsTrackingSerialOrLotNumber.IsSet
        Return m_value IsNot Nothing
    End Function

    ''' <summary>The value as qbXML writes it: dates as yyyy-MM-dd(THH:mm:ss), enumerations without their prefix.</summary>
    Public Function GetAsString() As String Implements IQBStringType.GetAsString, IQBIDType.GetAsString, IQBGUIDType.GetAsString,
        IQBBoolType.GetAsString, IQBIntType.GetAsString, IQBDateType.GetAsString, IQBDateTimeType.GetAsString, IQBFloatType.GetAsString,
        IQBQuanType.GetAsString, IQBAmountType.GetAsString, IENiterator.GetAsString, IENDataExtType.GetAsString,
        IENOtherDataExtType.GetAsString, IENTxnDisplayModType.GetAsString, IENIsTrackingSerialOrLotNumber.GetAsString
        If m_value Is Nothing Then Return String.Empty
        If TypeOf m_value Is Date Then
            Return CDate(m_value).ToString(If(m_dateOnly, "yyyy-MM-dd", "yyyy-MM-ddTHH:mm:ss"), CultureInfo.InvariantCulture)
        ElseIf TypeOf m_value Is Boolean Then
            Return If(CBool(m_value), "true", "false")
        ElseIf TypeOf m_value Is [Enum] Then
            Return EnumText(CType(m_value, [Enum]))
        End If
        Return Convert.ToString(m_value, CultureInfo.InvariantCulture)
    End Function

    ''' <summary>An enumeration value's name without its lower-case prefix: itStart gives Start.</summary>
    Public Shared Function EnumText(ByVal value As [Enum]) As String
        Dim name As String = value.ToString
        Dim i As Integer = 0
        While i < name.Length AndAlso Char.IsLower(name(i))
            i += 1
        End While
        Return name.Substring(i)
    End Function

    ''' <summary>The enumeration value whose name without prefix is text (any case), else Nothing.</summary>
    Public Shared Function ParseEnum(ByVal type As Type, ByVal text As String) As Object
        For Each v As [Enum] In [Enum].GetValues(type)
            If String.Equals(EnumText(v), text, StringComparison.OrdinalIgnoreCase) Then Return v
        Next
        Return Nothing
    End Function

    Private Function GetString() As String Implements IQBStringType.GetValue, IQBIDType.GetValue, IQBGUIDType.GetValue
        Return CStr(m_value)
    End Function
    Private Sub SetString(ByVal val As String) Implements IQBStringType.SetValue, IQBIDType.SetValue, IQBGUIDType.SetValue
        m_value = val
    End Sub

    Private Function GetBool() As Boolean Implements IQBBoolType.GetValue
        Return CBool(m_value)
    End Function
    Private Sub SetBool(ByVal val As Boolean) Implements IQBBoolType.SetValue
        m_value = val
    End Sub

    Private Function GetInt() As Integer Implements IQBIntType.GetValue
        Return CInt(m_value)
    End Function
    Private Sub SetInt(ByVal val As Integer) Implements IQBIntType.SetValue
        m_value = val
    End Sub

    Private Function GetDate() As Date Implements IQBDateType.GetValue, IQBDateTimeType.GetValue
        Return CDate(m_value)
    End Function
    Private Sub SetDate(ByVal val As Date) Implements IQBDateType.SetValue
        m_value = val.Date
        m_dateOnly = True
    End Sub
    Private Sub SetDateTime(ByVal val As Date, ByVal asDateOnly As Boolean) Implements IQBDateTimeType.SetValue
        m_value = If(asDateOnly, val.Date, val)
        m_dateOnly = asDateOnly
    End Sub

    Private Function GetNumber() As Double Implements IQBFloatType.GetValue, IQBQuanType.GetValue, IQBAmountType.GetValue
        Return CDbl(m_value)
    End Function
    Private Sub SetNumber(ByVal val As Double) Implements IQBFloatType.SetValue, IQBQuanType.SetValue, IQBAmountType.SetValue
        m_value = val
    End Sub

    Private Function GetIterator() As ENiterator Implements IENiterator.GetValue
        Return CType(m_value, ENiterator)
    End Function
    Private Sub SetIterator(ByVal val As ENiterator) Implements IENiterator.SetValue
        m_value = val
    End Sub

    Private Function GetDataExtType() As ENDataExtType Implements IENDataExtType.GetValue
        Return CType(m_value, ENDataExtType)
    End Function
    Private Sub SetDataExtType(ByVal val As ENDataExtType) Implements IENDataExtType.SetValue
        m_value = val
    End Sub

    Private Function GetOtherDataExtType() As ENOtherDataExtType Implements IENOtherDataExtType.GetValue
        Return CType(m_value, ENOtherDataExtType)
    End Function
    Private Sub SetOtherDataExtType(ByVal val As ENOtherDataExtType) Implements IENOtherDataExtType.SetValue
        m_value = val
    End Sub

    Private Function GetDisplayType() As ENTxnDisplayModType Implements IENTxnDisplayModType.GetValue
        Return CType(m_value, ENTxnDisplayModType)
    End Function
    Private Sub SetDisplayType(ByVal val As ENTxnDisplayModType) Implements IENTxnDisplayModType.SetValue
        m_value = val
    End Sub

    Private Function GetTracking() As ENIsTrackingSerialOrLotNumber Implements IENIsTrackingSerialOrLotNumber.GetValue
        Return CType(m_value, ENIsTrackingSerialOrLotNumber)
    End Function
    Private Sub SetTracking(ByVal val As ENIsTrackingSerialOrLotNumber) Implements IENIsTrackingSerialOrLotNumber.SetValue
        m_value = val
    End Sub
End Class

Friend Class QBList
    Implements IBSTRList, IENAssignToObjectList

    Private ReadOnly m_items As New List(Of Object)

    Public ReadOnly Property Items() As List(Of Object)
        Get
            Return m_items
        End Get
    End Property

    Public ReadOnly Property Count() As Integer Implements IBSTRList.Count, IENAssignToObjectList.Count
        Get
            Return m_items.Count
        End Get
    End Property

    Private Sub AddString(ByVal val As String) Implements IBSTRList.Add
        m_items.Add(val)
    End Sub
    Private Function GetString(ByVal index As Integer) As String Implements IBSTRList.GetAt
        Return CStr(m_items(index))
    End Function

    Private Sub AddObject(ByVal val As ENAssignToObject) Implements IENAssignToObjectList.Add
        m_items.Add(val)
    End Sub
    Private Function GetObject(ByVal index As Integer) As ENAssignToObject Implements IENAssignToObjectList.GetAt
        Return CType(m_items(index), ENAssignToObject)
    End Function

    ''' <summary>The items as text (enumerations without their prefix).</summary>
    Public Function Texts() As List(Of String)
        Dim list As New List(Of String)
        For Each o As Object In m_items
            list.Add(New QBValue(o).GetAsString)
        Next
        Return list
    End Function
End Class
