''' <summary>
''' Tests drive a counting form by clicking its buttons from code and polling its label through
''' WaitFor, which keeps the form's messages flowing so the label can change while the test waits.
''' Each test creates and shows its own form inside Using, so no state carries between tests.
''' </summary>
Public Class FormTests
    ' Pumps the form's messages until the label shows text or 2.5 seconds pass; returns the label.
    Private Function WaitFor(f As Breakpoints.frmTimer, text As String) As String
        Dim sw = Diagnostics.Stopwatch.StartNew()
        ' A label that never matches costs the full 2.5 seconds and returns whatever text it last
        ' held.
        Do Until f.lblTime.Text = text OrElse sw.ElapsedMilliseconds > 2500
            System.Windows.Forms.Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return f.lblTime.Text
    End Function

    <Fact> Public Sub OpensWithNothingToStopOrResume()
        Using f As New Breakpoints.frmTimer
            f.Show()
            Assert.False(f.bttnStop.Enabled Or f.bttnResume.Enabled)
            f.bttnStop.PerformClick()
            f.bttnResume.PerformClick()
            ' No click should start counting, so waiting for "1" times out and the label still
            ' reads "0".
            Assert.Equal("0", WaitFor(f, "1"))
        End Using
    End Sub

    <Fact> Public Sub StartCountsSecondsAndRestartsFromOne()
        Using f As New Breakpoints.frmTimer
            f.Show()
            f.bttnStart.PerformClick()
            Assert.True(f.bttnStop.Enabled)
            Assert.Equal("2", WaitFor(f, "2"))
            f.bttnStop.PerformClick()
            f.bttnStart.PerformClick()
            ' Starting again after stopping counts from 1, not from 2.
            Assert.Equal("1", WaitFor(f, "1"))
        End Using
    End Sub

    <Fact> Public Sub StopHoldsTheCount()
        Using f As New Breakpoints.frmTimer
            f.Show()
            f.bttnStart.PerformClick()
            WaitFor(f, "1")
            f.bttnStop.PerformClick()
            Assert.True(f.bttnResume.Enabled)
            ' While stopped, "2" never arrives, so the timeout returns the held "1".
            Assert.Equal("1", WaitFor(f, "2"))
        End Using
    End Sub

    <Fact> Public Sub ResumeCarriesOnFromTheCount()
        Using f As New Breakpoints.frmTimer
            f.Show()
            f.bttnStart.PerformClick()
            WaitFor(f, "2")
            f.bttnStop.PerformClick()
            f.bttnResume.PerformClick()
            Assert.Equal("3", WaitFor(f, "3"))
        End Using
    End Sub
End Class
