''' <summary>
''' A Windows Forms panel drives a Tpci107 card through the Tpci107_* calls. The card is opened at
''' load, polled every 100 ms by Timer1 for digital inputs, 16 AD channels and four frequency and
''' four encoder channels, and closed with the form. The DO checkboxes only rebuild a pending word
''' in p107DObits and p107DO, and nothing reaches the card until Button1 or Button2. Button6 applies
''' the AD configuration and sets adRange, which the timer uses to scale raw codes, so the shown
''' volts follow the last applied range, not the combo box.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Full-scale volts for the AD display: 10 at load, then 10, 5 or 2.5 only when Button6 applies
    ''' a range, so the displayed volts follow the last applied range.
    ''' </summary>
    Dim adRange As Double

    ' Card handle from Tpci107_OpenDevice, pending DO word, its 16 bits (bit 0 first) and the last
    ' code sent to each DA channel.
    Dim p107 As Integer
    Dim p107DO As UShort
    Dim p107DObits(15) As Byte
    ''' <summary>
    ''' An entry changes only after its text parses, so a rejected entry leaves the previous code in
    ''' place.
    ''' </summary>
    Dim p107da(3) As UShort

    ''' <summary>
    ''' Releases the handle that Form1_Load got from Tpci107_OpenDevice.
    ''' </summary>
    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        '关闭设备
        Call Tpci107dll.Tpci107_CloseDevice(p107)
    End Sub

    ''' <summary>
    ''' Each combo box gets Sorted = False and items in a fixed order, because the selected index
    ''' itself is later sent to the card as a config code. AD range 0/1/2 is ±10/±5/±2.5 V,
    ''' oversampling is 0 to 7, CRC is no=0 and yes=1, and each DA range is 0 to 3.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Tpci107 数据采集卡演示程序"

        ' The timer is enabled before the device is opened, but its ticks are handled on the UI
        ' thread after Load returns, so p107 is set by the first tick.
        Timer1.Interval = 100
        Timer1.Enabled = True
        cbADRange.Sorted = False
        cbADRange.Items.Add("+ - 10V")
        cbADRange.Items.Add("+ - 5V")
        cbADRange.Items.Add("+ - 2.5V")
        cbADRange.SelectedIndex = 0
        ' Matches SelectedIndex 0 (±10 V), as Button6 would set it, so the display is scaled
        ' before any config is applied.
        adRange = 10

        cbOsr.Sorted = False
        For i As Byte = 0 To 7
            cbOsr.Items.Add(i)
        Next
        cbOsr.SelectedIndex = 0

        cbCrc.Sorted = False
        cbCrc.Items.Add("no")
        cbCrc.Items.Add("yes")
        cbCrc.SelectedIndex = 0

        cbDA0Range.Sorted = False
        cbDA0Range.Items.Add("+ 5V")
        cbDA0Range.Items.Add("+ 10V")
        cbDA0Range.Items.Add("+ - 5V")
        cbDA0Range.Items.Add("+ - 10V")
        cbDA0Range.SelectedIndex = 0

        cbDA1Range.Sorted = False
        cbDA1Range.Items.Add("+ 5V")
        cbDA1Range.Items.Add("+ 10V")
        cbDA1Range.Items.Add("+ - 5V")
        cbDA1Range.Items.Add("+ - 10V")
        cbDA1Range.SelectedIndex = 0

        cbDA2Range.Sorted = False
        cbDA2Range.Items.Add("+ 5V")
        cbDA2Range.Items.Add("+ 10V")
        cbDA2Range.Items.Add("+ - 5V")
        cbDA2Range.Items.Add("+ - 10V")
        cbDA2Range.SelectedIndex = 0

        cbDA3Range.Sorted = False
        cbDA3Range.Items.Add("+ 5V")
        cbDA3Range.Items.Add("+ 10V")
        cbDA3Range.Items.Add("+ - 5V")
        cbDA3Range.Items.Add("+ - 10V")
        cbDA3Range.SelectedIndex = 0

        ' Opens card index 0, and a return of -1 is taken as no card found.
        p107 = Tpci107_OpenDevice(0)
        If p107 <> -1 Then
            msg.Text = "***找到设备***"
        Else
            msg.TextAlign = HorizontalAlignment.Center
            msg.Text = "*未找到设备*"
        End If

        ' Checking rbx4 raises rbx4_CheckedChanged if it was not already checked, which sends the
        ' encoder mode. This happens after OpenDevice, so p107 already holds the handle.
        rbx4.Checked = True                  '4倍频 
    End Sub

    ''' <summary>
    ''' Rebuilds every label from fresh reads each tick, using Chr(13) as the row separator.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim v As UShort
        Dim vf As Double
        Dim vd As Integer
        Dim ch As Byte

        v = Tpci107_DI(p107)
        ' Hex value, then binary padded to 16 digits, e.g. &HA5 shows "A5 - 0000000010100101".
        Label_DI.Text = Hex(v) & " - " & Convert.ToString(v, 2).PadLeft(16, "0")

        v = Tpci107_SDI(p107)
        ' Padded to 8 binary digits; PadLeft never truncates, so a larger value would show more
        ' digits.
        Label_SDI.Text = Hex(v) & " - " & Convert.ToString(v, 2).PadLeft(8, "0")

        v = Tpci107_TS(p107)
        Label_TS.Text = Hex(v) & " - " & Convert.ToString(v, 2).PadLeft(8, "0")

        Label_AD.Text = "Ch" & Space(2) & "Value" & Chr(13)
        For ch = 0 To 15
            v = Tpci107_AD(p107, ch)
            ' Raw codes are offset binary around 32768. The UShort is widened for Integer
            ' subtraction, so codes below mid-scale go negative without overflow. With adRange 10,
            ' 49152 gives 16384/32768*10 = 5.000, 0 gives -10.000, and 65535 gives 9.9997, shown
            ' as 10.000.
            Label_AD.Text = Label_AD.Text & CStr(ch).PadRight(2) & Space(3) & Format(((v - 32768) / 32768 * adRange), "0.000") & Chr(13)
        Next

        Label_Freq.Text = "Ch" & Space(2) & "Value" & Chr(13)
        For ch = 0 To 3
            vf = Tpci107_Freq(p107, ch)
            ' Each frequency channel is shown with one decimal.
            Label_Freq.Text = Label_Freq.Text & CStr(ch) & Space(3) & Format(vf, "0.0") & Chr(13)
        Next

        Label_Ecnt.Text = "Ch" & Space(2) & "Value" & Chr(13)
        For ch = 0 To 3
            ' Encoder counts are read as Integer and shown unscaled.
            vd = Tpci107_Ecnt(p107, ch)
            Label_Ecnt.Text = Label_Ecnt.Text & CStr(ch) & Space(3) & CStr(vd) & Chr(13)
        Next

        ' Shows the pending word built from the checkboxes, which may differ from the outputs
        ' until Button1 sends it.
        Label_DO.Text = Hex(p107DO)

    End Sub
    ''' <summary>
    ''' All 16 checkbox handlers follow this pattern: set one bit to 1 or 0, then rebuild the whole
    ''' word from p107DObits with BitToWord. No handler writes to the card.
    ''' </summary>
    Private Sub CheckBox0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox0.CheckedChanged
        If CheckBox0.Checked Then
            p107DObits(0) = 1
        Else
            p107DObits(0) = 0
        End If
        p107DO = BitToWord(p107DObits)
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked Then
            p107DObits(1) = 1
        Else
            p107DObits(1) = 0
        End If
        p107DO = BitToWord(p107DObits)
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked Then
            p107DObits(2) = 1
        Else
            p107DObits(2) = 0
        End If
        p107DO = BitToWord(p107DObits)
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked Then
            p107DObits(3) = 1
        Else
            p107DObits(3) = 0
        End If
        p107DO = BitToWord(p107DObits)
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked Then
            p107DObits(4) = 1
        Else
            p107DObits(4) = 0
        End If
        p107DO = BitToWord(p107DObits)
    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        If CheckBox5.Checked Then
            p107DObits(5) = 1
        Else
            p107DObits(5) = 0
        End If
        p107DO = BitToWord(p107DObits)
    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        If CheckBox6.Checked Then
            p107DObits(6) = 1
        Else
            p107DObits(6) = 0
        End If
        p107DO = BitToWord(p107DObits)
    End Sub

    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        If CheckBox7.Checked Then
            p107DObits(7) = 1
        Else
            p107DObits(7) = 0
        End If
        p107DO = BitToWord(p107DObits)
    End Sub

    Private Sub CheckBox8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        If CheckBox8.Checked Then
            p107DObits(8) = 1
        Else
            p107DObits(8) = 0
        End If
        p107DO = BitToWord(p107DObits)
    End Sub

    Private Sub CheckBox9_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        If CheckBox9.Checked Then
            p107DObits(9) = 1
        Else
            p107DObits(9) = 0
        End If
        p107DO = BitToWord(p107DObits)
    End Sub

    Private Sub CheckBox10_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        If CheckBox10.Checked Then
            p107DObits(10) = 1
        Else
            p107DObits(10) = 0
        End If
        p107DO = BitToWord(p107DObits)
    End Sub

    Private Sub CheckBox11_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged
        If CheckBox11.Checked Then
            p107DObits(11) = 1
        Else
            p107DObits(11) = 0
        End If
        p107DO = BitToWord(p107DObits)
    End Sub

    Private Sub CheckBox12_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox12.CheckedChanged
        If CheckBox12.Checked Then
            p107DObits(12) = 1
        Else
            p107DObits(12) = 0
        End If
        p107DO = BitToWord(p107DObits)
    End Sub

    Private Sub CheckBox13_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox13.CheckedChanged
        If CheckBox13.Checked Then
            p107DObits(13) = 1
        Else
            p107DObits(13) = 0
        End If
        p107DO = BitToWord(p107DObits)
    End Sub

    Private Sub CheckBox14_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox14.CheckedChanged
        If CheckBox14.Checked Then
            p107DObits(14) = 1
        Else
            p107DObits(14) = 0
        End If
        p107DO = BitToWord(p107DObits)
    End Sub

    Private Sub CheckBox15_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox15.CheckedChanged
        If CheckBox15.Checked Then
            p107DObits(15) = 1
        Else
            p107DObits(15) = 0
        End If
        p107DO = BitToWord(p107DObits)
    End Sub

    ''' <summary>
    ''' Sends the pending word as it stands.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Tpci107_DO(p107, p107DO)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Writes 0 to the card first, then clears each box. Each change fires its handler, so
        ' p107DObits is zeroed and the pending word is rebuilt from it.
        Tpci107_DO(p107, 0)
        CheckBox0.Checked = False
        CheckBox1.Checked = False
        CheckBox2.Checked = False
        CheckBox3.Checked = False
        CheckBox4.Checked = False
        CheckBox5.Checked = False
        CheckBox6.Checked = False
        CheckBox7.Checked = False
        CheckBox8.Checked = False
        CheckBox9.Checked = False
        CheckBox10.Checked = False
        CheckBox11.Checked = False
        CheckBox12.Checked = False
        CheckBox13.Checked = False
        CheckBox14.Checked = False
        CheckBox15.Checked = False
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Only checks the boxes, so the word is rebuilt but the card keeps its old outputs until
        ' Button1.
        CheckBox0.Checked = True
        CheckBox1.Checked = True
        CheckBox2.Checked = True
        CheckBox3.Checked = True
        CheckBox4.Checked = True
        CheckBox5.Checked = True
        CheckBox6.Checked = True
        CheckBox7.Checked = True
        CheckBox8.Checked = True
        CheckBox9.Checked = True
        CheckBox10.Checked = True
        CheckBox11.Checked = True
        CheckBox12.Checked = True
        CheckBox13.Checked = True
        CheckBox14.Checked = True
        CheckBox15.Checked = True
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Sends the three combo indices as raw config bytes, then sets adRange from the same range
        ' index so later ticks scale with it.
        Tpci107_AD_Config(p107, CByte(cbADRange.SelectedIndex), CByte(cbOsr.SelectedIndex), CByte(cbCrc.SelectedIndex))
        If cbADRange.SelectedIndex = 0 Then
            adRange = 10
        ElseIf cbADRange.SelectedIndex = 1 Then
            adRange = 5
        Else
            adRange = 2.5
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try
            ' CUShort throws on text that is not numeric or falls outside 0 to 65535, and it
            ' rounds fractions to the nearest even, e.g. "2.5" gives 2. On error the message is
            ' shown and Exit Sub skips the DA write. Buttons 7, 9 and 11 repeat this for channels
            ' 1 to 3.
            p107da(0) = CUShort(da0box.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Warnning")
            Exit Sub

        End Try
        Tpci107_DA(p107, 0, p107da(0))
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Try
            p107da(1) = CUShort(da1box.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Warnning")
            Exit Sub

        End Try
        Tpci107_DA(p107, 1, p107da(1))
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Try
            p107da(2) = CUShort(da2box.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Warnning")
            Exit Sub

        End Try
        Tpci107_DA(p107, 2, p107da(2))
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Try
            p107da(3) = CUShort(da3box.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Warnning")
            Exit Sub

        End Try
        Tpci107_DA(p107, 3, p107da(3))
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' The range index of each DA channel is sent on its own; Buttons 8, 10 and 12 do the same
        ' for channels 1 to 3.
        Tpci107_DA_Config(p107, 0, CByte(cbDA0Range.SelectedIndex))
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Tpci107_DA_Config(p107, 1, CByte(cbDA1Range.SelectedIndex))
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Tpci107_DA_Config(p107, 2, CByte(cbDA2Range.SelectedIndex))
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Tpci107_DA_Config(p107, 3, CByte(cbDA3Range.SelectedIndex))
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        ' Sends Tpci107_synEcntCls with the fixed argument 15 on each click.
        Tpci107_synEcntCls(p107, 15)
    End Sub

    ''' <summary>
    ''' Only rbx4's change event triggers a send, which happens both when rbx4 becomes checked and
    ''' when it is cleared. The mode comes from rbx1: &amp;HF when rbx1 is checked, &amp;H0
    ''' otherwise.
    ''' </summary>
    Private Sub rbx4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbx4.CheckedChanged
        If rbx1.Checked Then
            Tpci107_EcntMode(p107, &HF)
        Else
            Tpci107_EcntMode(p107, &H0)
        End If
        
    End Sub
End Class
