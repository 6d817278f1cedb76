''' <summary>
''' Mirrors sixteen digital output channels between on-screen controls and the shared arrays
''' Form1.DigOut and Form1.DigPWM, with channel n handled by controls whose names end in n. Each
''' button keeps the on/off state of its channel in its own BackColor: red means 0 and green means
''' 1. A click flips the color and writes the matching value into DigOut at the channel index. Each
''' track bar copies its current position into DigPWM at the same index whenever the user moves it.
''' The control only writes these arrays and never reads them back, so the arrays and the button
''' colors agree only as long as nothing else changes either one.
''' </summary>
Public Class UCv4

    ''' <summary>
    ''' The button color is the only record of the channel state. The handler reads the color,
    ''' writes the opposite value to DigOut(0), then repaints the button so the next click reverses
    ''' it. Because the array write and the repaint happen together, the color and DigOut(0) stay
    ''' paired after every click.
    ''' </summary>
    Private Sub btnDO00_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDO00.Click
        ' Only an exact Color.Red counts as off. Any other BackColor, whether green or a color set
        ' in the designer, takes the Else branch, so a button that starts in a non-red color
        ' writes 0 and turns red on its first click instead of switching on.
        If btnDO00.BackColor = Color.Red Then
            ' Example: a red button clicked once stores 1 in DigOut(0) and turns green. A second
            ' click stores 0 and turns it red again.
            Form1.DigOut(0) = 1
            btnDO00.BackColor = Color.Green
        Else
            Form1.DigOut(0) = 0
            btnDO00.BackColor = Color.Red
        End If
    End Sub

    Private Sub btnDO01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDO01.Click
        If btnDO01.BackColor = Color.Red Then
            Form1.DigOut(1) = 1
            btnDO01.BackColor = Color.Green
        Else
            Form1.DigOut(1) = 0
            btnDO01.BackColor = Color.Red
        End If
    End Sub

    Private Sub btnDO02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDO02.Click
        If btnDO02.BackColor = Color.Red Then
            Form1.DigOut(2) = 1
            btnDO02.BackColor = Color.Green
        Else
            Form1.DigOut(2) = 0
            btnDO02.BackColor = Color.Red
        End If
    End Sub

    Private Sub btnDO03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDO03.Click
        If btnDO03.BackColor = Color.Red Then
            Form1.DigOut(3) = 1
            btnDO03.BackColor = Color.Green
        Else
            Form1.DigOut(3) = 0
            btnDO03.BackColor = Color.Red
        End If
    End Sub

    Private Sub btnDO04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDO04.Click
        If btnDO04.BackColor = Color.Red Then
            Form1.DigOut(4) = 1
            btnDO04.BackColor = Color.Green
        Else
            Form1.DigOut(4) = 0
            btnDO04.BackColor = Color.Red
        End If
    End Sub

    Private Sub btnDO05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDO05.Click
        If btnDO05.BackColor = Color.Red Then
            Form1.DigOut(5) = 1
            btnDO05.BackColor = Color.Green
        Else
            Form1.DigOut(5) = 0
            btnDO05.BackColor = Color.Red
        End If
    End Sub

    Private Sub btnDO06_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDO06.Click
        If btnDO06.BackColor = Color.Red Then
            Form1.DigOut(6) = 1
            btnDO06.BackColor = Color.Green
        Else
            Form1.DigOut(6) = 0
            btnDO06.BackColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' The two-digit suffix on each handler and control is the array index it writes, here 7. A
    ''' copied handler must change the control name and the index together, or two buttons will
    ''' drive the same channel.
    ''' </summary>
    Private Sub btnDO07_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDO07.Click
        If btnDO07.BackColor = Color.Red Then
            Form1.DigOut(7) = 1
            btnDO07.BackColor = Color.Green
        Else
            Form1.DigOut(7) = 0
            btnDO07.BackColor = Color.Red
        End If
    End Sub

    Private Sub btnDO08_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDO08.Click
        If btnDO08.BackColor = Color.Red Then
            Form1.DigOut(8) = 1
            btnDO08.BackColor = Color.Green
        Else
            Form1.DigOut(8) = 0
            btnDO08.BackColor = Color.Red
        End If
    End Sub

    Private Sub btnDO09_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDO09.Click
        If btnDO09.BackColor = Color.Red Then
            Form1.DigOut(9) = 1
            btnDO09.BackColor = Color.Green
        Else
            Form1.DigOut(9) = 0
            btnDO09.BackColor = Color.Red
        End If
    End Sub

    Private Sub btnDO10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDO10.Click
        If btnDO10.BackColor = Color.Red Then
            Form1.DigOut(10) = 1
            btnDO10.BackColor = Color.Green
        Else
            Form1.DigOut(10) = 0
            btnDO10.BackColor = Color.Red
        End If
    End Sub

    Private Sub btnDO11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDO11.Click
        If btnDO11.BackColor = Color.Red Then
            Form1.DigOut(11) = 1
            btnDO11.BackColor = Color.Green
        Else
            Form1.DigOut(11) = 0
            btnDO11.BackColor = Color.Red
        End If
    End Sub

    Private Sub btnDO12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDO12.Click
        If btnDO12.BackColor = Color.Red Then
            Form1.DigOut(12) = 1
            btnDO12.BackColor = Color.Green
        Else
            Form1.DigOut(12) = 0
            btnDO12.BackColor = Color.Red
        End If
    End Sub

    Private Sub btnDO13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDO13.Click
        If btnDO13.BackColor = Color.Red Then
            Form1.DigOut(13) = 1
            btnDO13.BackColor = Color.Green
        Else
            Form1.DigOut(13) = 0
            btnDO13.BackColor = Color.Red
        End If
    End Sub

    Private Sub btnDO14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDO14.Click
        If btnDO14.BackColor = Color.Red Then
            Form1.DigOut(14) = 1
            btnDO14.BackColor = Color.Green
        Else
            Form1.DigOut(14) = 0
            btnDO14.BackColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Index 15 is the highest channel written here, so DigOut must have at least sixteen elements.
    ''' A shorter array throws IndexOutOfRangeException when this button is clicked.
    ''' </summary>
    Private Sub btnDO15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDO15.Click
        If btnDO15.BackColor = Color.Red Then
            Form1.DigOut(15) = 1
            btnDO15.BackColor = Color.Green
        Else
            Form1.DigOut(15) = 0
            btnDO15.BackColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' TrackBar raises Scroll only when the user moves the thumb, not when code sets Value. Until
    ''' the first drag, DigPWM(0) keeps whatever value Form1 gave it, which can differ from the
    ''' bar's displayed position.
    ''' </summary>
    Private Sub tbDO00_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDO00.Scroll
        ' The value is stored unscaled, so its range is whatever Minimum and Maximum the track bar
        ' has. For example, a bar from 0 to 255 with its thumb at 128 stores 128.
        Form1.DigPWM(0) = tbDO00.Value
    End Sub

    Private Sub tbDO01_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDO01.Scroll
        Form1.DigPWM(1) = tbDO01.Value
    End Sub

    Private Sub tbDO02_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDO02.Scroll
        Form1.DigPWM(2) = tbDO02.Value
    End Sub

    Private Sub tbDO03_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDO03.Scroll
        Form1.DigPWM(3) = tbDO03.Value
    End Sub

    Private Sub tbDO04_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDO04.Scroll
        Form1.DigPWM(4) = tbDO04.Value
    End Sub

    Private Sub tbDO05_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDO05.Scroll
        Form1.DigPWM(5) = tbDO05.Value
    End Sub

    Private Sub tbDO06_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDO06.Scroll
        Form1.DigPWM(6) = tbDO06.Value
    End Sub

    Private Sub tbDO07_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDO07.Scroll
        Form1.DigPWM(7) = tbDO07.Value
    End Sub

    Private Sub tbDO08_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDO08.Scroll
        Form1.DigPWM(8) = tbDO08.Value
    End Sub

    Private Sub tbDO09_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDO09.Scroll
        Form1.DigPWM(9) = tbDO09.Value
    End Sub

    Private Sub tbDO10_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDO10.Scroll
        Form1.DigPWM(10) = tbDO10.Value
    End Sub

    Private Sub tbDO11_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDO11.Scroll
        Form1.DigPWM(11) = tbDO11.Value
    End Sub

    Private Sub tbDO12_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDO12.Scroll
        Form1.DigPWM(12) = tbDO12.Value
    End Sub

    Private Sub tbDO13_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDO13.Scroll
        Form1.DigPWM(13) = tbDO13.Value
    End Sub

    Private Sub tbDO14_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDO14.Scroll
        Form1.DigPWM(14) = tbDO14.Value
    End Sub

    ''' <summary>
    ''' As with the buttons, index 15 requires DigPWM to hold at least sixteen elements. Each bar
    ''' overwrites only its own slot, so moving one bar leaves the other fifteen entries untouched.
    ''' </summary>
    Private Sub tbDO15_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDO15.Scroll
        Form1.DigPWM(15) = tbDO15.Value
    End Sub

End Class
