Option Strict Off
Option Explicit On

Partial Public Class PropertiesData
    Inherits Global.System.Data.DataSet

    Partial Public Class DataCFRow
        Inherits Global.System.Data.DataRow

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property SavePer() As Integer
            Get
                Try
                    Return CType(Me(Me.tableDataCF.SavePerColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SavePer' in table 'DataCF' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableDataCF.SavePerColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property SaveFreq() As Byte
            Get
                Try
                    Return CType(Me(Me.tableDataCF.SaveFreqColumn), Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SaveFreq' in table 'DataCF' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Byte)
                Me(Me.tableDataCF.SaveFreqColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property TxnFetchPer() As Byte
            Get
                Try
                    Return CType(Me(Me.tableDataCF.TxnFetchPerColumn), Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TxnFetchPer' in table 'DataCF' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Byte)
                Me(Me.tableDataCF.TxnFetchPerColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property UseLastFetch() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableDataCF.UseLastFetchColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UseLastFetch' in table 'DataCF' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableDataCF.UseLastFetchColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Barcode() As String
            Get
                Try
                    Return CType(Me(Me.tableDataCF.BarcodeColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Barcode' in table 'DataCF' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDataCF.BarcodeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Location() As String
            Get
                Try
                    Return CType(Me(Me.tableDataCF.LocationColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Location' in table 'DataCF' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDataCF.LocationColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property MultiScan() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableDataCF.MultiScanColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MultiScan' in table 'DataCF' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableDataCF.MultiScanColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property QtyBarcode() As Boolean
            Get
                Return CType(Me(Me.tableDataCF.QtyBarcodeColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableDataCF.QtyBarcodeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property QtyBegin() As String
            Get
                Try
                    Return CType(Me(Me.tableDataCF.QtyBeginColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtyBegin' in table 'DataCF' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDataCF.QtyBeginColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property QtyEnd() As String
            Get
                Try
                    Return CType(Me(Me.tableDataCF.QtyEndColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtyEnd' in table 'DataCF' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDataCF.QtyEndColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Other2() As String
            Get
                Try
                    Return CType(Me(Me.tableDataCF.Other2Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Other2' in table 'DataCF' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDataCF.Other2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property SaveRep() As Byte
            Get
                Try
                    Return CType(Me(Me.tableDataCF.SaveRepColumn), Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SaveRep' in table 'DataCF' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Byte)
                Me(Me.tableDataCF.SaveRepColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property UseBCFont() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableDataCF.UseBCFontColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UseBCFont' in table 'DataCF' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableDataCF.UseBCFontColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property BCFontStart() As String
            Get
                Try
                    Return CType(Me(Me.tableDataCF.BCFontStartColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BCFontStart' in table 'DataCF' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDataCF.BCFontStartColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property BCFontStop() As String
            Get
                Try
                    Return CType(Me(Me.tableDataCF.BCFontStopColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BCFontStop' in table 'DataCF' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDataCF.BCFontStopColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property FTPEnabled() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableDataCF.FTPEnabledColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FTPEnabled' in table 'DataCF' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableDataCF.FTPEnabledColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property FTPPath() As String
            Get
                Try
                    Return CType(Me(Me.tableDataCF.FTPPathColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FTPPath' in table 'DataCF' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDataCF.FTPPathColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property FTPUser() As String
            Get
                Try
                    Return CType(Me(Me.tableDataCF.FTPUserColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FTPUser' in table 'DataCF' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDataCF.FTPUserColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property FTPPass() As String
            Get
                Try
                    Return CType(Me(Me.tableDataCF.FTPPassColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FTPPass' in table 'DataCF' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDataCF.FTPPassColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property FTPPort() As Integer
            Get
                Try
                    Return CType(Me(Me.tableDataCF.FTPPortColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FTPPort' in table 'DataCF' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableDataCF.FTPPortColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property FTPPassive() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableDataCF.FTPPassiveColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FTPPassive' in table 'DataCF' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableDataCF.FTPPassiveColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property S3Enabled() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableDataCF.S3EnabledColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'S3Enabled' in table 'DataCF' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableDataCF.S3EnabledColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property S3UserCopy() As Integer
            Get
                Try
                    Return CType(Me(Me.tableDataCF.S3UserCopyColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'S3UserCopy' in table 'DataCF' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableDataCF.S3UserCopyColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property S3Pass() As String
            Get
                Try
                    Return CType(Me(Me.tableDataCF.S3PassColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'S3Pass' in table 'DataCF' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDataCF.S3PassColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property S3Cred() As String
            Get
                Try
                    Return CType(Me(Me.tableDataCF.S3CredColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'S3Cred' in table 'DataCF' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDataCF.S3CredColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property S3Refresh() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableDataCF.S3RefreshColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'S3Refresh' in table 'DataCF' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableDataCF.S3RefreshColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property S3Interval() As String
            Get
                Try
                    Return CType(Me(Me.tableDataCF.S3IntervalColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'S3Interval' in table 'DataCF' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableDataCF.S3IntervalColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsSavePerNull() As Boolean
            Return Me.IsNull(Me.tableDataCF.SavePerColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetSavePerNull()
            Me(Me.tableDataCF.SavePerColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsSaveFreqNull() As Boolean
            Return Me.IsNull(Me.tableDataCF.SaveFreqColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetSaveFreqNull()
            Me(Me.tableDataCF.SaveFreqColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTxnFetchPerNull() As Boolean
            Return Me.IsNull(Me.tableDataCF.TxnFetchPerColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTxnFetchPerNull()
            Me(Me.tableDataCF.TxnFetchPerColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsUseLastFetchNull() As Boolean
            Return Me.IsNull(Me.tableDataCF.UseLastFetchColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetUseLastFetchNull()
            Me(Me.tableDataCF.UseLastFetchColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsBarcodeNull() As Boolean
            Return Me.IsNull(Me.tableDataCF.BarcodeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetBarcodeNull()
            Me(Me.tableDataCF.BarcodeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsLocationNull() As Boolean
            Return Me.IsNull(Me.tableDataCF.LocationColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetLocationNull()
            Me(Me.tableDataCF.LocationColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsMultiScanNull() As Boolean
            Return Me.IsNull(Me.tableDataCF.MultiScanColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetMultiScanNull()
            Me(Me.tableDataCF.MultiScanColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsQtyBeginNull() As Boolean
            Return Me.IsNull(Me.tableDataCF.QtyBeginColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetQtyBeginNull()
            Me(Me.tableDataCF.QtyBeginColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsQtyEndNull() As Boolean
            Return Me.IsNull(Me.tableDataCF.QtyEndColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetQtyEndNull()
            Me(Me.tableDataCF.QtyEndColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsOther2Null() As Boolean
            Return Me.IsNull(Me.tableDataCF.Other2Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetOther2Null()
            Me(Me.tableDataCF.Other2Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsSaveRepNull() As Boolean
            Return Me.IsNull(Me.tableDataCF.SaveRepColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetSaveRepNull()
            Me(Me.tableDataCF.SaveRepColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsUseBCFontNull() As Boolean
            Return Me.IsNull(Me.tableDataCF.UseBCFontColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetUseBCFontNull()
            Me(Me.tableDataCF.UseBCFontColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsBCFontStartNull() As Boolean
            Return Me.IsNull(Me.tableDataCF.BCFontStartColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetBCFontStartNull()
            Me(Me.tableDataCF.BCFontStartColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsBCFontStopNull() As Boolean
            Return Me.IsNull(Me.tableDataCF.BCFontStopColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetBCFontStopNull()
            Me(Me.tableDataCF.BCFontStopColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsFTPEnabledNull() As Boolean
            Return Me.IsNull(Me.tableDataCF.FTPEnabledColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetFTPEnabledNull()
            Me(Me.tableDataCF.FTPEnabledColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsFTPPathNull() As Boolean
            Return Me.IsNull(Me.tableDataCF.FTPPathColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetFTPPathNull()
            Me(Me.tableDataCF.FTPPathColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsFTPUserNull() As Boolean
            Return Me.IsNull(Me.tableDataCF.FTPUserColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetFTPUserNull()
            Me(Me.tableDataCF.FTPUserColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsFTPPassNull() As Boolean
            Return Me.IsNull(Me.tableDataCF.FTPPassColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetFTPPassNull()
            Me(Me.tableDataCF.FTPPassColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsFTPPortNull() As Boolean
            Return Me.IsNull(Me.tableDataCF.FTPPortColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetFTPPortNull()
            Me(Me.tableDataCF.FTPPortColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsFTPPassiveNull() As Boolean
            Return Me.IsNull(Me.tableDataCF.FTPPassiveColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetFTPPassiveNull()
            Me(Me.tableDataCF.FTPPassiveColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsS3EnabledNull() As Boolean
            Return Me.IsNull(Me.tableDataCF.S3EnabledColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetS3EnabledNull()
            Me(Me.tableDataCF.S3EnabledColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsS3UserCopyNull() As Boolean
            Return Me.IsNull(Me.tableDataCF.S3UserCopyColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetS3UserCopyNull()
            Me(Me.tableDataCF.S3UserCopyColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsS3PassNull() As Boolean
            Return Me.IsNull(Me.tableDataCF.S3PassColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetS3PassNull()
            Me(Me.tableDataCF.S3PassColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsS3CredNull() As Boolean
            Return Me.IsNull(Me.tableDataCF.S3CredColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetS3CredNull()
            Me(Me.tableDataCF.S3CredColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsS3RefreshNull() As Boolean
            Return Me.IsNull(Me.tableDataCF.S3RefreshColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetS3RefreshNull()
            Me(Me.tableDataCF.S3RefreshColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsS3IntervalNull() As Boolean
            Return Me.IsNull(Me.tableDataCF.S3IntervalColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetS3IntervalNull()
            Me(Me.tableDataCF.S3IntervalColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Partial Public Class UserSetRow
        Inherits Global.System.Data.DataRow

        Private tableUserSet As UserSetDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUserSet = CType(Me.Table, UserSetDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Login() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableUserSet.LoginColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Login' in table 'UserSet' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableUserSet.LoginColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Password() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableUserSet.PasswordColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Password' in table 'UserSet' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableUserSet.PasswordColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property DspCnt() As Byte
            Get
                Try
                    Return CType(Me(Me.tableUserSet.DspCntColumn), Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DspCnt' in table 'UserSet' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Byte)
                Me(Me.tableUserSet.DspCntColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsLoginNull() As Boolean
            Return Me.IsNull(Me.tableUserSet.LoginColumn)
        End Function

    End Class

End Class
