Imports System.Collections.Generic
Imports System.Text

Namespace SMS.Encoder

    ''' <summary>
    ''' Builds a GSM 03.40 SMS-SUBMIT PDU as upper-case hex, ready for AT+CMGS in PDU mode. The text
    ''' is sent in the GSM 03.38 default alphabet (packed septets) or in UCS2 (UTF-16 big-endian).
    ''' </summary>
    Public Class SMS

        ''' <summary>
        ''' TP-DCS values: the 7-bit default alphabet or UCS2.
        ''' </summary>
        Public Enum ENUM_TP_DCS
            DefaultAlphabet = 0
            UCS2 = 8
        End Enum

        ''' <summary>
        ''' TP-VPF, bits 4 and 3 of the first octet. The encoder always uses Relative_Format.
        ''' </summary>
        Public Enum ENUM_TP_VPF
            Relative_Format = &H10
        End Enum

        ''' <summary>
        ''' Relative TP-VP octets: &amp;HFF is the longest, 63 weeks.
        ''' </summary>
        Public Enum ENUM_TP_VALID_PERIOD
            Maximum = &HFF
        End Enum

        ''' <summary>
        ''' TP-SRR, bit 5 of the first octet.
        ''' </summary>
        Public Enum ENUM_TP_SRI
            No_SMS_Report = 0
            Request_SMS_Report = &H20
        End Enum

        Public Property ServiceCenterNumber As String = ""
        Public Property TP_Status_Report_Request As ENUM_TP_SRI = ENUM_TP_SRI.No_SMS_Report
        Public Property TP_Destination_Address As String = ""
        Public Property TP_Data_Coding_Scheme As ENUM_TP_DCS = ENUM_TP_DCS.DefaultAlphabet
        Public Property TP_Message_Reference As Integer
        Public Property TP_Validity_Period As ENUM_TP_VALID_PERIOD = ENUM_TP_VALID_PERIOD.Maximum
        Public Property TP_User_Data As String = ""

        ''' <summary>
        ''' GSM 03.38 basic table, indexed by septet value. Slot 0x1B (escape) is never matched.
        ''' </summary>
        Private Const GsmBasic As String = "@£$¥èéùìòÇ" & vbLf & "Øø" & vbCr & "ÅåΔ_ΦΓΛΩΠΨΣΘΞ" & ChrW(27) & "ÆæßÉ" &
            " !""#¤%&'()*+,-./0123456789:;<=>?¡ABCDEFGHIJKLMNOPQRSTUVWXYZÄÖÑÜ§¿abcdefghijklmnopqrstuvwxyzäöñüà"
        Private Const GsmExtChars As String = "^{}\[~]|€"
        Private Shared ReadOnly GsmExtCodes As Byte() = {&H14, &H28, &H29, &H2F, &H3C, &H3D, &H3E, &H40, &H65}

        ''' <summary>
        ''' Returns the whole PDU, service-centre field first.
        ''' </summary>
        Public Function GetSMSPDUCode() As String
            If TP_Data_Coding_Scheme = ENUM_TP_DCS.UCS2 Then
                Dim b As Byte() = Encoding.BigEndianUnicode.GetBytes(If(TP_User_Data, ""))
                Return BuildPDU(0, b.Length, ToHex(b))
            End If
            Dim s As List(Of Byte) = ToSeptets(If(TP_User_Data, ""))
            Return BuildPDU(0, s.Count, Pack(s, 0))
        End Function

        ''' <summary>
        ''' Joins SCA, first octet, MR, DA, PID, DCS, VP, UDL and the given user data (hex).
        ''' udhi is &amp;H40 when the user data starts with a header.
        ''' </summary>
        Protected Function BuildPDU(ByVal udhi As Integer, ByVal udl As Integer, ByVal ud As String) As String
            Dim first As Integer = 1 Or ENUM_TP_VPF.Relative_Format Or TP_Status_Report_Request Or udhi
            Dim da As String = Digits(TP_Destination_Address)
            Return Address(ServiceCenterNumber, True) & first.ToString("X2") & (TP_Message_Reference And &HFF).ToString("X2") &
                da.Length.ToString("X2") & Address(TP_Destination_Address, False) & "00" &
                CInt(TP_Data_Coding_Scheme).ToString("X2") & (CInt(TP_Validity_Period) And &HFF).ToString("X2") &
                udl.ToString("X2") & ud
        End Function

        ''' <summary>
        ''' Type of number (91 for a leading '+', else 81) and swapped semi-octets padded with F. For
        ''' the service centre the octet count comes first, and an empty number gives "00".
        ''' </summary>
        Private Shared Function Address(ByVal number As String, ByVal withLength As Boolean) As String
            Dim d As String = Digits(number)
            If withLength AndAlso d.Length = 0 Then Return "00"
            If d.Length Mod 2 = 1 Then d &= "F"
            Dim sb As New StringBuilder(If(If(number, "").Trim().StartsWith("+"), "91", "81"))
            For i As Integer = 0 To d.Length - 2 Step 2
                sb.Append(d(i + 1)).Append(d(i))
            Next
            If withLength Then sb.Insert(0, (1 + d.Length \ 2).ToString("X2"))
            Return sb.ToString()
        End Function

        ''' <summary>
        ''' Keeps only the digits of a number (Arabic-Indic digits become 0-9).
        ''' </summary>
        Private Shared Function Digits(ByVal number As String) As String
            Dim sb As New StringBuilder
            For Each c As Char In If(number, "")
                If Char.IsDigit(c) Then sb.Append(CInt(Char.GetNumericValue(c)))
            Next
            Return sb.ToString()
        End Function

        ''' <summary>
        ''' Maps text to septets; extension characters become 0x1B plus their code, others become '?'.
        ''' </summary>
        Protected Shared Function ToSeptets(ByVal text As String) As List(Of Byte)
            Dim s As New List(Of Byte)
            For Each c As Char In text
                Dim i As Integer = GsmBasic.IndexOf(c)
                Dim e As Integer = GsmExtChars.IndexOf(c)
                If i >= 0 AndAlso i <> 27 Then
                    s.Add(CByte(i))
                ElseIf e >= 0 Then
                    s.Add(27) : s.Add(GsmExtCodes(e))
                Else
                    s.Add(&H3F)
                End If
            Next
            Return s
        End Function

        ''' <summary>
        ''' Packs septets into octets, least significant bit first, after fillBits zero bits.
        ''' </summary>
        Protected Shared Function Pack(ByVal s As List(Of Byte), ByVal fillBits As Integer) As String
            Dim b((fillBits + 7 * s.Count + 7) \ 8 - 1) As Byte
            For i As Integer = 0 To s.Count - 1
                Dim pos As Integer = fillBits + 7 * i
                Dim v As Integer = CInt(s(i)) << (pos Mod 8)
                b(pos \ 8) = b(pos \ 8) Or CByte(v And &HFF)
                If v > &HFF Then b(pos \ 8 + 1) = b(pos \ 8 + 1) Or CByte(v >> 8)
            Next
            Return ToHex(b)
        End Function

        Protected Shared Function ToHex(ByVal b As Byte()) As String
            Return BitConverter.ToString(b).Replace("-", "")
        End Function
    End Class

    ''' <summary>
    ''' Splits a long text into several SMS-SUBMIT PDUs joined by an 8-bit concatenation header
    ''' (05 00 03 ref total seq): 153 septets per part in the default alphabet, 67 characters in UCS2.
    ''' </summary>
    Public Class ConcatenatedShortMessage
        Inherits SMS

        ''' <summary>
        ''' Shared reference counter, one value per message; starts at a random value.
        ''' </summary>
        Private Shared refCounter As Integer = New Random().Next(256)

        Public Function GetEMSPDUCode() As String()
            Dim text As String = If(TP_User_Data, "")
            Dim udls As New List(Of Integer), uds As New List(Of String)
            Dim i As Integer = 0, n As Integer
            If TP_Data_Coding_Scheme = ENUM_TP_DCS.UCS2 Then
                Do
                    n = Math.Min(67, text.Length - i)
                    ' Do not split a surrogate pair.
                    If n = 67 AndAlso Char.IsHighSurrogate(text(i + n - 1)) Then n -= 1
                    Dim b As Byte() = Encoding.BigEndianUnicode.GetBytes(text.Substring(i, n))
                    udls.Add(6 + b.Length) : uds.Add(ToHex(b))
                    i += n
                Loop While i < text.Length
            Else
                Dim s As List(Of Byte) = ToSeptets(text)
                Do
                    n = Math.Min(153, s.Count - i)
                    ' Do not split an escape pair; one fill bit puts the text on a septet boundary.
                    If n = 153 AndAlso s(i + n - 1) = 27 Then n -= 1
                    udls.Add(7 + n) : uds.Add(Pack(s.GetRange(i, n), 1))
                    i += n
                Loop While i < s.Count
            End If
            Dim ref As Integer = Threading.Interlocked.Increment(refCounter) And &HFF
            Dim pdus(udls.Count - 1) As String
            For k As Integer = 0 To udls.Count - 1
                Dim udh As String = "050003" & ref.ToString("X2") & udls.Count.ToString("X2") & (k + 1).ToString("X2")
                pdus(k) = BuildPDU(&H40, udls(k), udh & uds(k))
            Next
            Return pdus
        End Function
    End Class

End Namespace
