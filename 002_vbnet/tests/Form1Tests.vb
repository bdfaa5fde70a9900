''' <summary>
''' Drives the program's own window on the stand-in card: inputs go in through the TPCI107_*
''' variables, and what the card received is read back from the TPCI107_LOG file.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly log As String = Path.GetTempFileName()
    Private form As Form1

    Public Sub New()
        ' Every TPCI107_ variable is cleared first, because the process environment outlives each
        ' test and a value set by an earlier test would otherwise leak into this one.
        For Each name In {"CARDS", "DI", "SDI", "TS", "AD", "FREQ", "ECNT"}
            Card(name, Nothing)
        Next
        ' The card writes what it receives to this fresh temporary file, and Sent reads it back
        ' from there.
        Card("LOG", log)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' form is Nothing when a test has already closed the window itself, as
        ' ClosingTheWindowClosesTheCard does.
        If form IsNot Nothing Then form.Close()
        File.Delete(log)
    End Sub

    Private Shared Sub Card(name As String, value As String)
        Environment.SetEnvironmentVariable("TPCI107_" & name, value)
    End Sub

    ''' <summary>Opens the window as the program does, and forgets what its start sent.</summary>
    Private Sub Start()
        form = New Form1()
        form.Show()
        Sent()
    End Sub

    ''' <summary>The lines the card received since the last call.</summary>
    Private Function Sent() As String()
        ' Reading and then truncating the file makes each call return only the lines written since
        ' the previous call, so a test's assertion never sees earlier traffic.
        Dim lines = File.ReadAllLines(log)
        File.WriteAllText(log, "")
        Return lines
    End Function

    Private Sub Tick()
        ' OnTick is not public, so it is invoked by reflection. This raises Timer1's Tick handler
        ' at once, without waiting for the interval or a message loop.
        GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form.Timer1, {EventArgs.Empty})
    End Sub

    Private Shared Function Rows(label As Label) As String()
        ' Rows are split on carriage return alone. A trailing separator yields an empty last
        ' element, which the Freq and Ecnt assertions expect.
        Return label.Text.Split(Chr(13))
    End Function

    <Theory>
    <InlineData("1", "***找到设备***")>
    <InlineData("0", "*未找到设备*")>
    Public Sub StartSaysWhetherCard0IsFound(cards As String, shown As String)
        Card("CARDS", cards)
        Start()
        Assert.Equal(shown, form.msg.Text)
    End Sub

    <Fact>
    Public Sub TickShowsTheReadingsAndThePendingDoWord()
        ' DI, SDI and TS are given in hex, and each label shows the hex value followed by its
        ' binary form padded to 16 or 8 bits.
        Card("DI", "0x8005")
        Card("SDI", "3")
        Card("TS", "0x81")
        ' The assertions expect 49152 to read 5.000, 0 to read -10.000 and 65535 to read 10.000,
        ' which is 20*v/65536-10 rounded to three places. Channels with no value, such as 15, read
        ' -10.000.
        Card("AD", "49152 0 65535")
        Card("FREQ", "1000.5 20")
        Card("ECNT", "-5 7 100 3")
        Start()
        ' Checking a box does not send anything, yet the tick still shows the pending word. Bit 15
        ' alone gives 8000.
        form.CheckBox15.Checked = True
        Tick()
        Assert.Equal("8005 - 1000000000000101", form.Label_DI.Text)
        Assert.Equal("3 - 00000011", form.Label_SDI.Text)
        Assert.Equal("81 - 10000001", form.Label_TS.Text)
        Dim ad = Rows(form.Label_AD)
        Assert.Equal({"Ch  Value", "0    5.000", "1    -10.000", "2    10.000"}, ad.Take(4))
        Assert.Equal("15   -10.000", ad(16))
        Assert.Equal({"Ch  Value", "0   1000.5", "1   20.0", "2   0.0", "3   0.0", ""}, Rows(form.Label_Freq))
        Assert.Equal({"Ch  Value", "0   -5", "1   7", "2   100", "3   3", ""}, Rows(form.Label_Ecnt))
        Assert.Equal("8000", form.Label_DO.Text)
    End Sub

    <Fact>
    Public Sub DoOutputSendsTheCheckedBoxesWord()
        Start()
        form.CheckBox0.Checked = True
        form.CheckBox2.Checked = True
        form.Button1.PerformClick()
        ' Boxes 0 and 2 set bits 0 and 2, so 1 + 4 gives 0x0005.
        Assert.Equal({"Tpci107_DO 0 0x0005"}, Sent())
    End Sub

    <Fact>
    Public Sub SetAllChecksWithoutSendingAndClearSendsZero()
        Start()
        Dim boxes = form.GroupBox10.Controls.OfType(Of CheckBox)().ToArray()
        form.Button3.PerformClick()
        Tick()
        Assert.Equal(16, boxes.Count(Function(b) b.Checked))
        Assert.Equal("FFFF", form.Label_DO.Text)
        ' Set all only checks the 16 boxes, and the tick shows FFFF, but nothing reaches the card
        ' until a send.
        Assert.Empty(Sent())
        form.Button2.PerformClick()
        Tick()
        Assert.Equal({"Tpci107_DO 0 0x0000"}, Sent())
        Assert.DoesNotContain(boxes, Function(b) b.Checked)
        Assert.Equal("0", form.Label_DO.Text)
    End Sub

    <Fact>
    Public Sub AdConfigSendsTheIndicesAndRescalesTheReadings()
        Card("AD", "49152")
        Start()
        form.cbADRange.SelectedIndex = 1
        form.cbOsr.SelectedIndex = 3
        form.cbCrc.SelectedIndex = 1
        Tick()
        ' A new range selection has no effect until Button6 is pressed. After that, index 1 halves
        ' the reading to 2.500 and index 2 quarters it to 1.250.
        Assert.Equal("0    5.000", Rows(form.Label_AD)(1))
        form.Button6.PerformClick()
        Tick()
        Assert.Equal("0    2.500", Rows(form.Label_AD)(1))
        form.cbADRange.SelectedIndex = 2
        form.Button6.PerformClick()
        Tick()
        Assert.Equal("0    1.250", Rows(form.Label_AD)(1))
        Assert.Equal({"Tpci107_AD_Config 0 1 3 1", "Tpci107_AD_Config 0 2 3 1"}, Sent())
    End Sub

    <Fact>
    Public Sub EachDaRangeButtonSendsItsChannelAndRange()
        Start()
        Dim ranges = {form.cbDA0Range, form.cbDA1Range, form.cbDA2Range, form.cbDA3Range}
        Dim buttons = {form.Button4, form.Button8, form.Button10, form.Button12}
        For ch = 0 To 3
            ' Using 3 - ch gives each channel a different range, so a button wired to the wrong
            ' channel would show up.
            ranges(ch).SelectedIndex = 3 - ch
            buttons(ch).PerformClick()
        Next
        Assert.Equal({"Tpci107_DA_Config 0 0 3", "Tpci107_DA_Config 0 1 2", "Tpci107_DA_Config 0 2 1", "Tpci107_DA_Config 0 3 0"}, Sent())
    End Sub

    <Fact>
    Public Sub EachDaOutputButtonSendsItsCode()
        Start()
        Dim boxes = {form.da0box, form.da1box, form.da2box, form.da3box}
        Dim buttons = {form.Button5, form.Button7, form.Button9, form.Button11}
        For ch = 0 To 3
            ' The steps 0, 21845, 43690 and 65535 cover the 16-bit code range up to its top.
            boxes(ch).Text = CStr(ch * 21845)
            buttons(ch).PerformClick()
        Next
        Assert.Equal({"Tpci107_DA 0 0 0", "Tpci107_DA 0 1 21845", "Tpci107_DA 0 2 43690", "Tpci107_DA 0 3 65535"}, Sent())
    End Sub

    <Fact>
    Public Sub DaOutputWarnsOnBadTextAndSendsNothing()
        Start()
        form.da1box.Text = "1234"
        form.Button7.PerformClick()
        ' 70000 is above 65535, so the second click should warn and send nothing.
        form.da1box.Text = "70000"
        Dim warned = False
        ' The warning box is modal and blocks PerformClick. This timer runs inside the modal loop,
        ' closes the box titled "Warnning", and records that it appeared.
        Dim closer As New Timer With {.Interval = 50, .Enabled = True}
        AddHandler closer.Tick,
            Sub()
                Dim box = Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(f) f.Text = "Warnning")
                If box IsNot Nothing Then
                    warned = True
                    box.Close()
                End If
            End Sub
        form.Button7.PerformClick()
        closer.Dispose()
        Assert.True(warned)
        Assert.Equal({"Tpci107_DA 0 1 1234"}, Sent())
    End Sub

    <Fact>
    Public Sub EncoderModeAndClear()
        Card("ECNT", "5 6 7 8")
        Start()
        ' Selecting rbx1 and then rbx4 sends mode 0xF and then 0x0, and Button16's clear then
        ' makes the next tick show zeros in place of 5 6 7 8.
        form.rbx1.Checked = True
        form.rbx4.Checked = True
        form.Button16.PerformClick()
        Tick()
        Assert.Equal({"Tpci107_EcntMode 0 0xF", "Tpci107_EcntMode 0 0x0", "Tpci107_synEcntCls 0 0xF"}, Sent())
        Assert.Equal({"Ch  Value", "0   0", "1   0", "2   0", "3   0", ""}, Rows(form.Label_Ecnt))
    End Sub

    <Fact>
    Public Sub ClosingTheWindowClosesTheCard()
        Start()
        form.Close()
        ' Clearing form keeps Dispose from closing the window a second time.
        form = Nothing
        Assert.Equal({"Tpci107_CloseDevice 0"}, Sent())
    End Sub
End Class
