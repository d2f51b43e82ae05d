' Stand-in for Microsoft.WindowsCE.Forms (the .NET Compact Framework's handheld controls): the
' members that MobileInventoryCount's MForm calls. On the desktop the keyboard is always there and there are no
' application keys, so InputPanel only keeps its Enabled state (covering no part of the screen) and
' says when it changes, and HardwareButton keeps the key and the control it is tied to.

Namespace Microsoft.WindowsCE.Forms
    ''' <summary>The soft keyboard (SIP).</summary>
    Public Class InputPanel
        Public Event EnabledChanged As EventHandler
        Private m_enabled As Boolean

        Public Property Enabled() As Boolean
            Get
                Return m_enabled
            End Get
            Set(ByVal value As Boolean)
                If value <> m_enabled Then
                    m_enabled = value
                    RaiseEvent EnabledChanged(Me, EventArgs.Empty)
                End If
            End Set
        End Property

        ''' <summary>The screen area the keyboard covers: none here.</summary>
        Public ReadOnly Property Bounds() As Drawing.Rectangle
            Get
                Return Drawing.Rectangle.Empty
            End Get
        End Property
    End Class

    ''' <summary>An application key of the handheld, tied to the control that receives it.</summary>
    Public Class HardwareButton
        Private m_control As Control
        Private m_key As Integer

        Public Property AssociatedControl() As Control
            Get
                Return m_control
            End Get
            Set(ByVal value As Control)
                m_control = value
            End Set
        End Property

        Public Property HardwareKey() As Integer
            Get
                Return m_key
            End Get
            Set(ByVal value As Integer)
                m_key = value
            End Set
        End Property
    End Class
End Namespace
