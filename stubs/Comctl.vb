' Stand-in for the Microsoft Common Controls 5 ActiveX toolbar and status bar and their interop
' wrappers (AxComctlLib.AxToolbar, AxComctlLib.AxStatusBar, and ComctlLib.Buttons/Button).
' The toolbar is a ToolStrip whose buttons are its Items; the status bar is a StatusStrip.
Namespace AxComctlLib

    Public Class AxToolbar
        Inherits ToolStrip

        Private ReadOnly mButtons As ComctlLib.Buttons

        Public Sub New()
            MyBase.New()
            mButtons = New ComctlLib.Buttons(Me)
        End Sub

        ''' <summary>The toolbar's buttons, numbered from 1 in the order of Items.</summary>
        Public ReadOnly Property Buttons As ComctlLib.Buttons
            Get
                Return mButtons
            End Get
        End Property

    End Class

    Public Class AxStatusBar
        Inherits StatusStrip

        ' The panel that shows SimpleText across the whole bar.
        Private ReadOnly mSimplePanel As New ToolStripStatusLabel() With {.Spring = True, .TextAlign = ContentAlignment.MiddleLeft}

        Public Sub New()
            Items.Add(mSimplePanel)
        End Sub

        Public Property SimpleText As String
            Get
                Return mSimplePanel.Text
            End Get
            Set(ByVal value As String)
                mSimplePanel.Text = value
            End Set
        End Property

    End Class

End Namespace

Namespace ComctlLib

    Public Class Buttons

        Private ReadOnly mToolbar As ToolStrip

        Public Sub New(ByVal toolbar As ToolStrip)
            mToolbar = toolbar
        End Sub

        ''' <summary>Button number index (1-based) of the toolbar.</summary>
        Public ReadOnly Property Control(ByVal index As Integer) As Button
            Get
                Return New Button(mToolbar.Items(index - 1))
            End Get
        End Property

    End Class

    Public Class Button

        Private ReadOnly mItem As ToolStripItem

        Public Sub New(ByVal item As ToolStripItem)
            mItem = item
        End Sub

        Public Property Enabled As Boolean
            Get
                Return mItem.Enabled
            End Get
            Set(ByVal value As Boolean)
                mItem.Enabled = value
            End Set
        End Property

    End Class

End Namespace
