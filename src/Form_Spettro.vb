''' <summary>
''' Spectrum of one trace: calcola_fft on the last record (a run's while spettro_running, else the
''' shot's or the opened file's), drawn as amplitude against frequency up to half the rate. g holds
''' the points in Hz, f the same points on the form.
''' </summary>
Public Class Form_Spettro

    Private punti As Integer
    Private Fs_spettro As Integer

    Private Sub Form_Spettro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NumericUpDown_traccia.Maximum = Math.Max(Geofoni, 1)
        punti = 0
        Label_info.Text = ""
    End Sub

    Private Sub Button_spettro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_spettro.Click
        Dim N_camp, k, picco As Integer
        If spettro_running Then
            N_camp = N_samples_running
            Fs_spettro = Fs_running
        Else
            N_camp = N_samples
            Fs_spettro = Fs
        End If
        traccia_spettro = NumericUpDown_traccia.Value
        ' calcola_fft works on Re(1..N) and Im(1..N); bin k lands at index k + 1, at k * Fs / N Hz.
        For k = 1 To N_camp
            Re(k) = Table_trg(traccia_spettro - 1, k - 1)
            Im(k) = 0
        Next
        calcola_fft(False, Re, Im, N_camp)
        punti = N_camp \ 2
        For k = 0 To punti - 1
            g(k) = New PointF(k * Fs_spettro / N_camp, Math.Sqrt(Re(k + 1) ^ 2 + Im(k + 1) ^ 2))
            If g(k).Y > g(picco).Y Then picco = k
        Next
        N_spettro = N_spettro + 1
        Label_info.Text = "Trace " & traccia_spettro & ": peak at " & g(picco).X & " Hz"
        Invalidate()
    End Sub

    Private Sub Form_Spettro_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If punti < 2 Then Exit Sub
        Dim area As New Rectangle(60, 70, ClientSize.Width - 90, ClientSize.Height - 120)
        Dim massimo As Single = 0
        Dim k As Integer
        For k = 0 To punti - 1
            massimo = Math.Max(massimo, g(k).Y)
        Next
        If massimo = 0 Then massimo = 1
        Dim linea(punti - 1) As PointF
        For k = 0 To punti - 1
            f(k) = New PointF(area.Left + area.Width * g(k).X / (Fs_spettro / 2), area.Bottom - area.Height * g(k).Y / massimo)
            linea(k) = f(k)
        Next
        e.Graphics.DrawRectangle(Pens.Black, area)
        e.Graphics.DrawLines(Pens.Blue, linea)
        e.Graphics.DrawString("0 Hz", Font, Brushes.Black, area.Left, area.Bottom + 5)
        e.Graphics.DrawString(Fs_spettro / 2 & " Hz", Font, Brushes.Black, area.Right - 60, area.Bottom + 5)
    End Sub

    Private Sub Button_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_exit.Click
        Close()
    End Sub
End Class
