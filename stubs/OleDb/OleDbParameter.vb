' Stand-in for OLE DB / Microsoft Access (System.Data.OleDb), which Mono lacks: the parameters that
' the program's commands carry. OLE DB binds them by position to the ? marks of the SQL text, and
' OleDbCommand hands them on so to SQLite (Mono.Data.Sqlite), each with the DbType of its OleDbType
' (or, where no type is given, the type of its value).
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>The Access column types that the program's parameters declare.</summary>
    Public Enum OleDbType
        ''' <summary>
        ''' This stub's enum holds only these nine names, numbered from 0 in the order declared,
        ''' while System.Data.OleDb's OleDbType has many more members whose values are OLE DB's type
        ''' codes.
        ''' </summary>
        [Boolean]
        [Date]
        DBDate
        [Double]
        [Integer]
        SmallInt
        UnsignedTinyInt
        VarWChar
        WChar
    End Enum

    Public Class OleDbParameter
        Inherits DbParameter

        Private m_OleDbType As OleDbType? = Nothing

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType)
            ParameterName = name
            OleDbType = dataType
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal srcColumn As String)
            Me.New(name, dataType)
            Me.Size = size
            SourceColumn = srcColumn
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal dbType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection, _
                       ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal srcColumn As String, _
                       ByVal srcVersion As DataRowVersion, ByVal value As Object)
            Me.New(parameterName, dbType, size, srcColumn)
            Me.Direction = direction
            Me.IsNullable = isNullable
            Me.Precision = precision
            Me.Scale = scale
            SourceVersion = srcVersion
            Me.Value = value
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal dbType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection, _
                       ByVal precision As Byte, ByVal scale As Byte, ByVal sourceColumn As String, ByVal sourceVersion As DataRowVersion, _
                       ByVal sourceColumnNullMapping As Boolean, ByVal value As Object)
            Me.New(parameterName, dbType, size, direction, False, precision, scale, sourceColumn, sourceVersion, value)
            Me.SourceColumnNullMapping = sourceColumnNullMapping
        End Sub

        Public Property OleDbType() As OleDbType
            Get
                ' An unset type reads as VarWChar here whatever Value holds, while
                ' System.Data.OleDb infers the type from the value, so an Integer value there
                ' gives OleDbType.Integer.
                Return m_OleDbType.GetValueOrDefault(OleDbType.VarWChar)
            End Get
            Set(ByVal value As OleDbType)
                m_OleDbType = value
            End Set
        End Property

        ''' <summary>The DbType that SQLite binds the value as.</summary>
        Public Overrides Property DbType() As DbType
            Get
                Select Case OleDbType
                    Case OleDbType.Boolean : Return DbType.Boolean
                    Case OleDbType.Date : Return DbType.DateTime
                    Case OleDbType.DBDate : Return DbType.Date
                    Case OleDbType.Double : Return DbType.Double
                    Case OleDbType.Integer : Return DbType.Int32
                    Case OleDbType.SmallInt : Return DbType.Int16
                    Case OleDbType.UnsignedTinyInt : Return DbType.Byte
                    ' WChar falls here to DbType.String, while System.Data.OleDb maps WChar to
                    ' DbType.StringFixedLength.
                    Case Else : Return DbType.String
                End Select
            End Get
            Set(ByVal value As DbType)
                For Each t As OleDbType In [Enum].GetValues(GetType(OleDbType))
                    m_OleDbType = t
                    If DbType = value Then Exit Property
                Next
                ' A DbType that no member above maps to, such as Int64, leaves the type unset, so
                ' it then reads as VarWChar and String; System.Data.OleDb maps such types to their
                ' own members (Int64 to BigInt).
                m_OleDbType = Nothing
            End Set
        End Property

        Public Overrides Sub ResetDbType()
            m_OleDbType = Nothing
        End Sub

        ''' <summary>The parameter as SQLite binds it; without a type SQLite takes the value's own.</summary>
        Friend Function ToSqlite() As SqliteParameter
            Dim bound As New SqliteParameter()
            If m_OleDbType.HasValue Then bound.DbType = DbType
            bound.Value = If(Value, DBNull.Value)
            Return bound
        End Function

        Public Overrides Property Direction() As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable() As Boolean
        Public Overrides Property ParameterName() As String = ""
        Public Overrides Property Size() As Integer
        Public Overrides Property SourceColumn() As String = ""
        Public Overrides Property SourceColumnNullMapping() As Boolean
        Public Overrides Property SourceVersion() As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value() As Object
        Public Overrides Property Precision() As Byte
        Public Overrides Property Scale() As Byte
    End Class

    Public NotInheritable Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly m_Items As New List(Of OleDbParameter)

        Friend Sub New()
        End Sub

        Default Public Shadows Property Item(ByVal index As Integer) As OleDbParameter
            Get
                Return m_Items(index)
            End Get
            Set(ByVal value As OleDbParameter)
                m_Items(index) = value
            End Set
        End Property

        Public Overrides Sub AddRange(ByVal values As Array)
            For Each p As OleDbParameter In values
                m_Items.Add(p)
            Next
        End Sub

        Public Overrides Function Add(ByVal value As Object) As Integer
            m_Items.Add(CType(value, OleDbParameter))
            Return m_Items.Count - 1
        End Function

        Public Overrides ReadOnly Property Count() As Integer
            Get
                Return m_Items.Count
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot() As Object
            Get
                Return m_Items
            End Get
        End Property

        Public Overrides Sub Clear()
            m_Items.Clear()
        End Sub

        Public Overrides Function Contains(ByVal value As Object) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            CType(m_Items, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return m_Items.GetEnumerator()
        End Function

        Public Overrides Function IndexOf(ByVal value As Object) As Integer
            Return m_Items.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function IndexOf(ByVal parameterName As String) As Integer
            Return m_Items.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            m_Items.Insert(index, CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(ByVal value As Object)
            m_Items.Remove(CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub RemoveAt(ByVal index As Integer)
            m_Items.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(ByVal parameterName As String)
            m_Items.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Function GetParameter(ByVal index As Integer) As DbParameter
            Return m_Items(index)
        End Function

        Protected Overrides Function GetParameter(ByVal parameterName As String) As DbParameter
            Return m_Items(IndexOf(parameterName))
        End Function

        Protected Overrides Sub SetParameter(ByVal index As Integer, ByVal value As DbParameter)
            m_Items(index) = CType(value, OleDbParameter)
        End Sub

        Protected Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As DbParameter)
            m_Items(IndexOf(parameterName)) = CType(value, OleDbParameter)
        End Sub
    End Class

End Namespace
