''' <summary>
''' Read-only view. Add, edit and delete are switched off in InitializeComponent. It also carries a
''' linked list view and a status function, which this class only stores and never calls.
''' </summary>
Public Class DVExt
    Inherits System.Data.DataView

    Private components As System.ComponentModel.IContainer

    Public Sub New()
        MyBase.New()


        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

    'Component overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are disposed only on an explicit Dispose, not during finalization.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region " Component Designer generated code "
    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DVExt
        '
        Me.AllowDelete = False
        Me.AllowEdit = False
        Me.AllowNew = False
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
#End Region


    Private m_lv As System.Windows.Forms.ListView
    Public Property LVbuddy() As System.Windows.Forms.ListView
        Get
            Return m_lv
        End Get
        Set(ByVal Value As System.Windows.Forms.ListView)
            m_lv = Value
        End Set
    End Property

    Private m_gs As GetStatus
    Public Property GSFunction() As GetStatus
        Get
            Return m_gs
        End Get
        Set(ByVal Value As GetStatus)
            m_gs = Value
        End Set
    End Property

    ''' <summary>
    ''' Maps one row of the view to its status text.
    ''' </summary>
    Public Delegate Function GetStatus(ByVal row As System.Data.DataRowView) As String

End Class
