''' <summary>
''' Main window. It hosts the UCv4 panel, keeps the output states that the panel writes, and on
''' every tick of Timer1 exchanges them with the first version-4 board for its analog readings.
''' </summary>
Public Class Form1

    ' Written by UCv4 through the default instance: 1 for on and 0 for off.
    Public DigOut(0 To 15) As Integer
    ' PWM of each output, 1 to 127; UCv4 writes a slot only once its slider is moved, so every
    ' slot starts at the sliders' starting value.
    Public DigPWM() As Integer = {127, 127, 127, 127, 127, 127, 127, 127, 127, 127, 127, 127, 127, 127, 127, 127}

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Byte n carries output n: its state in bit 7 and its PWM in bits 0 to 6.
        Dim packet(63) As Byte
        For n As Integer = 0 To 15
            packet(n) = CByte(DigOut(n) * 128 + DigPWM(n))
        Next
        ' With no board the panel stays as it is and the next tick tries again.
        If MainUSBClass.SendAndReceiveViaInterruptTransfers(packet, 0, 4) Then
            ' Analog input n is 10 bits: the high bits in byte 2n, the low 8 bits in byte 2n+1.
            For n As Integer = 0 To 12
                Dim value As Integer = (packet(2 * n) And 3) * 256 + packet(2 * n + 1)
                CType(UCv41.Controls("pb" & n), ProgressBar).Value = value
                UCv41.Controls("lblai" & n).Text = n & " = " & value
            Next
        End If
    End Sub

    Private Sub Form1_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainUSBClass.Zombie()
    End Sub

End Class
