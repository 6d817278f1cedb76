''' <summary>
''' FBDemo's window driven as a person would, against boards of the stand-in in stubs/: folders
''' under WINUSB_STUB_DIR.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Each test object gets its own temporary root, so the board folders of one test are never
    ''' seen by another, and Dispose deletes the whole tree.
    ''' </summary>
    Private ReadOnly root As String = Path.Combine(Path.GetTempPath(), "fbdemo-" & Guid.NewGuid().ToString())
    ''' <summary>
    ''' The tests write the board's input readings into this folder and read the packet the form
    ''' sent from it.
    ''' </summary>
    Private ReadOnly board As String = Path.Combine(root, Global_Variables.FusionBrain_GUID_Version4, "board0")

    Public Sub New()
        Environment.SetEnvironmentVariable("WINUSB_STUB_DIR", root)
        Directory.CreateDirectory(board)
        Form1 = Nothing ' a fresh default instance on this thread
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Dropping the default instance, closing the handle and clearing the device list keep this
        ' test's form and boards out of the next test.
        Form1 = Nothing
        MainUSBClass.Zombie()
        MainUSBClass.AllUSBDevices.Clear()
        Directory.Delete(root, True)
    End Sub

    ' Runs the message loop, and so Timer1, until done() holds or five seconds have passed.
    Private Shared Sub PumpUntil(ByVal done As Func(Of Boolean))
        ' The five-second cap ends a wait whose condition never holds, and the asserts after it
        ' then report the failure.
        Dim timeout As Date = Now.AddSeconds(5)
        While Not done() AndAlso Now < timeout
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    Private Shared Function Exchange() As Boolean
        Dim packet(63) As Byte
        Return MainUSBClass.SendAndReceiveViaInterruptTransfers(packet, 0, 4)
    End Function

    <Fact>
    Public Sub AnOutputButtonSwitchesItsOutputOnAndOff()
        Form1.Show()
        Form1.UCv41.btnDO03.PerformClick()
        Assert.Equal(Color.Green, Form1.UCv41.btnDO03.BackColor)
        Assert.Equal(1, Form1.DigOut(3))

        Form1.UCv41.btnDO03.PerformClick()
        Assert.Equal(Color.Red, Form1.UCv41.btnDO03.BackColor)
        Assert.Equal(0, Form1.DigOut(3))
    End Sub

    <Fact>
    Public Sub MovingASliderSetsItsPwm()
        Dim slider As TrackBar = Form1.UCv41.tbDO14
        slider.Value = 63
        ' Setting Value does not raise Scroll, so the protected OnScroll is invoked as a drag
        ' would invoke it, which lets UCv4's handler store the PWM.
        GetType(TrackBar).GetMethod("OnScroll", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(slider, {EventArgs.Empty})

        Assert.Equal(63, Form1.DigPWM(14))
        ' Slider 13 was never moved, so its slot keeps the starting value.
        Assert.Equal(127, Form1.DigPWM(13))
    End Sub

    <Fact>
    Public Sub ATickSendsTheOutputsAndShowsTheReadings()
        ' Traced through Timer1_Tick: bytes 0 0 give 0, and 0 200 give 200. Each of the ten 1 0
        ' pairs gives (1 And 3)*256+0 = 256, and 3 255 gives 3*256+255 = 1023.
        File.WriteAllText(Path.Combine(board, "in"), "0 0 0 200 " & String.Join(" ", Enumerable.Repeat("1 0", 10)) & " 3 255")
        Form1.Show()
        Form1.UCv41.btnDO00.PerformClick()
        Form1.DigPWM(1) = 5

        ' Label 12 keeps its designer text until a successful tick writes it, so this waits for
        ' one full exchange.
        PumpUntil(Function() Form1.UCv41.lblai12.Text <> "12 =")

        ' Output 0 is on with PWM 127, giving 128+127 = 255. Output 1 is off with PWM 5, giving 5,
        ' and output 2 gives 127.
        Assert.StartsWith("255 5 127 ", File.ReadAllText(Path.Combine(board, "out")))
        Assert.Equal("0 = 0", Form1.UCv41.lblai0.Text)
        Assert.Equal(200, Form1.UCv41.pb1.Value)
        Assert.Equal("1 = 200", Form1.UCv41.lblai1.Text)
        Assert.Equal(256, Form1.UCv41.pb11.Value)
        Assert.Equal(1023, Form1.UCv41.pb12.Value)
        Assert.Equal("12 = 1023", Form1.UCv41.lblai12.Text)
    End Sub

    <Fact>
    Public Sub WithNoBoardTheTicksLeaveThePanelAsItIs()
        Directory.Delete(board)
        Form1.Show()
        Dim until As Date = Now.AddMilliseconds(700)

        PumpUntil(Function() Now > until)

        Assert.Equal("5 =", Form1.UCv41.lblai5.Text)
        Assert.Equal(0, Form1.UCv41.pb5.Value)
        Assert.Empty(MainUSBClass.AllUSBDevices.FindAll(Function(d) d.alreadyDetected))
    End Sub

    <Fact>
    Public Sub TheProgramOpensForm1WithItsPanelAndClosingItClosesTheBoard()
        File.WriteAllText(Path.Combine(board, "in"), "0 7")
        Dim main As Form1 = Form1
        Dim shown As Form = Nothing, panelShown As Boolean, reading As String = Nothing
        ' This handler is added after the form's Handles wiring, so it runs after Timer1_Tick on
        ' the same tick and sees that exchange's reading.
        AddHandler main.Timer1.Tick, Sub()
                                         shown = My.Application.OpenForms(0)
                                         panelShown = main.UCv41.Visible
                                         reading = main.UCv41.lblai0.Text
                                         main.Close()
                                     End Sub

        My.Application.Run(New String() {})

        Assert.Same(main, shown)
        Assert.True(panelShown)
        Assert.Equal("0 = 7", reading)
        Assert.False(Exchange()) ' the handle that closing closed
        ' A second exchange opens the board again after the failed one.
        Assert.True(Exchange())
    End Sub

End Class
