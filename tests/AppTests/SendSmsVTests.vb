Imports MeldeRio.SMS.Encoder

''' <summary>
''' One form instance per test object; xUnit builds a new test object for each test, so every test
''' drives a form of its own.
''' </summary>
Public Class SendSmsVTests
    Private ReadOnly form As New frmSendSmsV

    Private Function GetPDU(ByVal center As String, ByVal number As String, ByVal coding As SMS.ENUM_TP_DCS, ByVal report As Boolean, ByVal text As String) As String()
        ' Fixes the validity period at Maximum and the next argument at 0, so only centre, number,
        ' coding, report flag and text vary; the form returns one PDU string per message part.
        Return DirectCast(CallPrivate(form, "GetPDU", center, number, coding, SMS.ENUM_TP_VALID_PERIOD.Maximum, 0, report, text), String())
    End Function

    ''' <summary>
    ''' The octet count that SendSMSPDU sends in AT+CMGS: what follows the service-centre field.
    ''' </summary>
    Private Shared Function CmgsLength(ByVal pdu As String) As Integer
        ' The first octet gives the service-centre field's length in octets; drop those hex pairs
        ' plus the length octet itself. With "07…", 7*2+2 = 16 characters go, and the remaining
        ' hex pairs are counted.
        Return CInt((pdu.Length - Val("&H" & Mid(pdu, 1, 2)) * 2 - 2) / 2)
    End Function

    ''' <summary>
    ''' "hellohello" is 10 septets (UDL 0A) packed into 9 octets, and an empty centre yields SCA
    ''' "00".
    ''' </summary>
    <Fact>
    Sub ShortDefaultAlphabetTextMatchesThePublishedExample()
        ' The published example differs only in its validity period octet, AA where the form sends FF.
        Assert.Equal({"0011000B916407281553F80000FF0AE8329BFD4697D9EC37"}, GetPDU("", "+46708251358", SMS.ENUM_TP_DCS.DefaultAlphabet, False, "hellohello"))
    End Sub

    <Fact>
    Sub ShortUcs2TextWithAndWithoutServiceCentre()
        ' MR 00, a 12-digit international number with swapped nibbles, PID 00, DCS 08, VP FF, then
        ' UDL 12: 18 octets for the 9 UCS-2 characters.
        Const Body As String = "000C910201103254760008FF1206450631062D062806270020062806430645"
        Assert.Equal({"0011" & Body}, GetPDU("", "+201001234567", SMS.ENUM_TP_DCS.UCS2, False, "مرحبا بكم"))
        Dim withCentre As String() = GetPDU("+20105996500", "+201001234567", SMS.ENUM_TP_DCS.UCS2, True, "مرحبا بكم")
        ' A report request turns first octet 11 into 31.
        Assert.Equal({"07910201956905F0" & "31" & Body}, withCentre)
        ' 1 first octet + 12 further header octets + 18 text octets = 32.
        Assert.Equal(32, CmgsLength(withCentre(0)))
    End Sub

    <Fact>
    Sub LongUcs2TextIsSplitIntoNumberedParts()
        ' With a 6-octet header, 67 UCS-2 characters fit per part, so 150 = 67 + 67 + 16 gives
        ' three parts.
        Dim text As String = New String("ع"c, 150)
        Dim parts As String() = GetPDU("+20105996500", "01001234567", SMS.ENUM_TP_DCS.UCS2, False, text)
        Assert.Equal(3, parts.Length)
        ' Characters 50-51 follow UDL (42-43) and "050003" (44-49), so they hold the shared
        ' reference octet.
        Dim reference As String = parts(0).Substring(50, 2)
        For i As Integer = 0 To 2
            ' SCA, first octet with UDHI, MR, DA 0B 81 and 6 octets, PID, DCS, VP, then UDL and the header.
            Assert.Equal("07910201956905F0" & "51" & "00" & "0B811000214365F7" & "00" & "08" & "FF", parts(i).Substring(0, 42))
            Dim udl As Integer = Convert.ToInt32(parts(i).Substring(42, 2), 16)
            Assert.Equal("0500" & "03" & reference & "03" & (i + 1).ToString("X2"), parts(i).Substring(44, 12))
            ' Full parts: 6+134 = 140 octets; last part: 6+32 = 38.
            Assert.Equal(6 + 2 * If(i < 2, 67, 16), udl)
            ' The 14 octets before the user data are first octet, MR, DA length, type and 6
            ' digits, PID, DCS, VP and UDL.
            Assert.Equal(14 + udl, CmgsLength(parts(i)))
            Assert.Equal(16 + 2 * (14 + udl), parts(i).Length)
        Next
    End Sub

    <Fact>
    Sub CreatedFormCountsTheOutboxPerPrefix()
        Dim outbox As CData = FreshCopy("smsbox.tornetra")
        For Each number As String In {"01211111111", "01011111111", "01111111111", "01511111111", "01222222222"}
            outbox.DatabaseCommand("insert into outbox (smstxt, snumber) values ('hi', '" & number & "')")
        Next
        SetPrivate(form, "objData", outbox)
        Click(form, "frmSendSmsV_Load")
        ' The two 012 numbers give 2, the 010 and 011 numbers 1 each, and all five rows count
        ' toward the total.
        Assert.Equal({"2", "1", "1", "5"}, {Ctl(Of Control)(form, "lblCountM").Text, Ctl(Of Control)(form, "lblCountV").Text,
                                           Ctl(Of Control)(form, "lblCountE").Text, Ctl(Of Control)(form, "lblCount").Text})
    End Sub

    ''' <summary>
    ''' No modem answers: under Mono, COM1 names no device.
    ''' </summary>
    <Fact>
    Sub RunWithoutAModemMovesNothing()
        Dim outbox As CData = FreshCopy("smsbox.tornetra")
        For Each number As String In {"01211111111", "01511111111"}
            outbox.DatabaseCommand("insert into outbox (smstxt, snumber) values ('hi', '" & number & "')")
        Next
        SetPrivate(form, "objData", outbox)
        Ctl(Of Control)(form, "TXTp1").Text = "0"
        DirectCast(form.GetType().GetField("_SP1", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(form), IO.Ports.SerialPort).PortName = "COM1"
        CallPrivate(form, "TestNumbers")
        ' Both rows stay in the outbox and nothing reaches the sentbox.
        Assert.Equal({2L, 0L}, {CLng(Scalar(outbox, "select count(*) from outbox")), CLng(Scalar(outbox, "select count(*) from sentbox"))})
        Assert.Equal("0", Ctl(Of Control)(form, "lblC01").Text)
    End Sub
End Class
