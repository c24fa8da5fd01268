' Stand-in for the Janus Windows Forms controls (outside code that no registry serves):
' only what frmAbout.Designer uses, on top of the plain Windows Forms controls.
Imports System.Windows.Forms

Namespace Janus.Windows.UI
    Public Enum VisualStyle
        Standard = 0
    End Enum
End Namespace

Namespace Janus.Windows.EditControls
    Public Class UIButton
        Inherits Button

        Private ReadOnly Suggerimento As New ToolTip()
        Private TestoSuggerimento As String = ""

        Public Property VisualStyle As Janus.Windows.UI.VisualStyle

        ' Shown as the button's tooltip.
        Public Property ToolTipText As String
            Get
                Return TestoSuggerimento
            End Get
            Set(value As String)
                TestoSuggerimento = value
                Suggerimento.SetToolTip(Me, value)
            End Set
        End Property
    End Class

    Public Class UITrackBar
        Inherits TrackBar
    End Class
End Namespace
