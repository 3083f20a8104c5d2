''' <summary>
''' Each job of Form1, shown as Sub Main shows it, with a temporary file as the stand-in's device.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly device As String = IO.Path.GetTempFileName()
    Private form As bas_dmo1.Form1

    ' Shows the form with the device's file holding these lines; Nothing: no device is there.
    Private Function Shown(ByVal ParamArray lines() As String) As bas_dmo1.Form1
        If lines Is Nothing Then IO.File.Delete(device) Else IO.File.WriteAllLines(device, lines)
        Environment.SetEnvironmentVariable("ADWIN_DEVICE", device)
        form = New bas_dmo1.Form1()
        form.Show()
        Return form
    End Function

    ' Runs the form's messages for half a second, so that its timer ticks.
    Private Shared Sub Poll()
        Dim until As Date = Date.Now.AddMilliseconds(500)
        Do While Date.Now < until
            Application.DoEvents()
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        IO.File.Delete(device)
    End Sub

    <Fact> Public Sub LoadBootsTheDeviceAndEnablesStartOnlyWhereThereIsOne()
        Dim f As bas_dmo1.Form1 = Shown("Par_10=0")
        Assert.Equal("Boot and load process successfully", f.Linfo.Text)
        Assert.True(f.BStart.Enabled)
        f.Dispose()

        f = Shown(Nothing)
        Assert.Equal(" Boot and/or Load ADwin System failed!", f.Linfo.Text)
        Assert.False(f.BStart.Enabled)
    End Sub

    <Fact> Public Sub StartRunsTheProcessAndThePolling()
        Dim f As bas_dmo1.Form1 = Shown("Par_10=0")
        f.BStart.PerformClick()
        Assert.Equal("Process started successfully", f.Linfo.Text)
        Assert.True(f.Timer1.Enabled)
        Assert.True(f.BStop.Enabled)
        Assert.False(f.BStart.Enabled)
    End Sub

    <Fact> Public Sub PollingShowsMinAndMaxOnlyWhilePar10IsOne()
        Dim f As bas_dmo1.Form1 = Shown("Par_1=3", "Par_2=42", "Par_10=1")
        f.BStart.PerformClick()
        Poll()
        Assert.Equal("3", f.TBmin.Text)
        Assert.Equal("42", f.TBmax.Text)

        IO.File.WriteAllLines(device, {"Par_1=7", "Par_2=9", "Par_10=2"})
        Poll()
        Assert.Equal("3", f.TBmin.Text)
        Assert.Equal("42", f.TBmax.Text)

        ' With the device gone, its error box opens once and the polling ends, not a box a tick.
        IO.File.Delete(device)
        Dim boxes As Integer = 0
        Dim closer As New Timer With {.Interval = 50, .Enabled = True}
        AddHandler closer.Tick, Sub()
                                    For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(o) o IsNot f).ToList()
                                        boxes += 1
                                        box.Close()
                                    Next
                                End Sub
        Poll()
        closer.Dispose()
        Assert.Equal(1, boxes)
        Assert.False(f.Timer1.Enabled)
    End Sub

    <Fact> Public Sub StopEndsThePollingAndEnablesStart()
        Dim f As bas_dmo1.Form1 = Shown("Par_10=0")
        f.BStart.PerformClick()
        f.BStop.PerformClick()
        Assert.Equal("Process stopped successfully", f.Linfo.Text)
        Assert.False(f.Timer1.Enabled)
        Assert.True(f.BStart.Enabled)
        Assert.False(f.BStop.Enabled)
    End Sub

    <Fact> Public Sub QuitClosesTheForm()
        Dim f As bas_dmo1.Form1 = Shown(Nothing)
        f.BQuit.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub
End Class
