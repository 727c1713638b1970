' Counts timer ticks into a label: Start resets the count and enables the timer, Stop disables it
' and enables Resume, and Resume re-enables the timer without clearing the count.
Partial Public Class frmTimer
    ''' <summary>
    ''' Number of ticks since the last Start click; Stop and Resume keep it.
    ''' </summary>
    Private time As Integer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'this is the start-up object
    Public Shared Sub Main()
        Application.Run(New frmTimer)
    End Sub

    Private Sub frmTimer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Until Start is clicked, only Start is usable.
        Timer1.Enabled = False
        bttnResume.Enabled = False
        bttnStop.Enabled = False
    End Sub

    Private Sub bttnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnStart.Click
        ' Start is never disabled, so clicking it mid-run restarts the count from zero.
        time = 0
        Timer1.Enabled = True
        bttnStop.Enabled = True
    End Sub

    Private Sub bttnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnStop.Click
        Timer1.Enabled = False
        bttnResume.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        time += 1
        ' Each tick adds one, so after three ticks the label reads 3.
        lblTime.Text = time

    End Sub

    Private Sub bttnResume_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnResume.Click
        ' The count is not reset here, so counting continues from the value shown at Stop.
        Timer1.Enabled = True
    End Sub
End Class
