' Stand-in for the Shockwave Flash ActiveX control (AxShockwaveFlashObjects), a renderer that
' can't be had here: it shows which movie it holds, and a click sends the movie's "Close"
' command, a right click "Minimize", as the movie's own buttons do.
Imports System.ComponentModel
Imports System.Drawing

Namespace AxShockwaveFlashObjects

    Public Class _IShockwaveFlashEvents_FSCommandEvent
        Public command As String
        Public args As String

        Public Sub New(ByVal command As String, ByVal args As String)
            Me.command = command
            Me.args = args
        End Sub
    End Class

    Public Delegate Sub _IShockwaveFlashEvents_FSCommandEventHandler(ByVal sender As Object, ByVal e As _IShockwaveFlashEvents_FSCommandEvent)

    Public Class AxShockwaveFlash
        Inherits Control
        Implements ISupportInitialize

        Private MovieValue As String

        Public Event FSCommand As _IShockwaveFlashEvents_FSCommandEventHandler

        Public Property OcxState As AxHost.State

        Public Property Movie As String
            Get
                Return MovieValue
            End Get
            Set(ByVal value As String)
                MovieValue = value
                Text = "Flash movie: " & value
                Invalidate()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ForeColor, TextFormatFlags.WordBreak)
        End Sub

        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            RaiseEvent FSCommand(Me, New _IShockwaveFlashEvents_FSCommandEvent(If(e.Button = MouseButtons.Right, "Minimize", "Close"), ""))
        End Sub
    End Class

End Namespace
