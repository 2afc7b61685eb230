Imports System.Reflection

Public Class FormsTests
    Implements IDisposable
    Private ReadOnly Forms As prayer.My.MyProject.MyForms = prayer.My.MyProject.Forms

    Public Sub New()
        Fresh()
        ' Design 2 shows no graphics, so no question about the Flash player comes up.
        ExecuteQuery("Update General_Settings SET Value='2' Where Name='Athan_Design'")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each form In Application.OpenForms.Cast(Of Form)().ToArray()
            form.Close()
        Next
    End Sub

    Private Shared Sub Pump(ByVal milliseconds As Integer)
        Dim until = Now.AddMilliseconds(milliseconds)
        Do While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    Private Shared Sub Click(ByVal item As ToolStripItem)
        item.PerformClick()
        Pump(200)
    End Sub

    <Fact>
    Sub Settings_screens_open_switch_and_reopen_inside_Main_Form()
        Click(Forms.Bubble.Others_Alarm)
        Assert.True(Forms.Main_Form.Visible)
        Assert.Same(Forms.Settings_Other_Form, Forms.Main_Form.Main_Pnl.Controls(0))
        Assert.Equal(8, Forms.Settings_Other_Form.Circle_Opacity_TrkBr.Value)
        Click(Forms.Bubble.Alarm)
        Assert.Equal(1, Forms.Main_Form.Main_Pnl.Controls.Count)
        Assert.Same(Forms.Settings_Prayer_Mins_Form, Forms.Main_Form.Main_Pnl.Controls(0))
        Assert.Equal("10", Forms.Settings_Prayer_Mins_Form.Before_Fajr_CmbBx.Text)
        Forms.Main_Form.Close()
        Pump(200)
        Click(Forms.Notifier_Form.Settings_Other)
        Assert.True(Forms.Main_Form.Visible)
        Assert.Same(Forms.Settings_Other_Form, Forms.Main_Form.Main_Pnl.Controls(0))
    End Sub
End Class
