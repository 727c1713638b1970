Partial Public Class frmTimer
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents bttnStart As System.Windows.Forms.Button
    Friend WithEvents bttnResume As System.Windows.Forms.Button
    Friend WithEvents bttnStop As System.Windows.Forms.Button
    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
        Timer1 = New System.Windows.Forms.Timer(components)
        lblTime = New System.Windows.Forms.Label
        bttnStart = New System.Windows.Forms.Button
        bttnStop = New System.Windows.Forms.Button
        bttnResume = New System.Windows.Forms.Button
        Timer1.Interval = 1000
        lblTime.Text = "0"
        lblTime.Location = New System.Drawing.Point(12, 12)
        bttnStart.Text = "Start"
        bttnStart.Location = New System.Drawing.Point(12, 40)
        bttnStop.Text = "Stop"
        bttnStop.Location = New System.Drawing.Point(92, 40)
        bttnResume.Text = "Resume"
        bttnResume.Location = New System.Drawing.Point(172, 40)
        Controls.AddRange(New System.Windows.Forms.Control() {lblTime, bttnStart, bttnStop, bttnResume})
    End Sub

End Class
