''' <summary>
''' Windows form that keeps named label layouts in a database table and prints price labels for each
''' row of a "printed" table. On load, Reset creates the data object and getCompCodes fills the
''' label, printer and company lists, then loads the default layout into the text boxes. Layouts are
''' saved, reloaded and deleted through labelsData, whose columns map one to one onto the form's
''' position, font-size and barcode fields. Printing runs btnPrint_Click, then PrintThisLabel, which
''' picks a builder by printer type (cmbPT) and the divided option (ckDiv). The ELTRON builders
''' return a command string that is sent raw, while the GPRINTER/TSC builders drive tsclib.dll
''' directly, and every builder reads the layout straight from the form's controls.
''' </summary>
Public Class frmPrintBarcode
  ''' <summary>
  ''' Database access object that Reset creates from the startup folder; every query and command in
  ''' the form goes through it.
  ''' </summary>
  Dim objData As CData

  ''' <summary>
  ''' Shared result table reused by every query in the form. Each query replaces it, so a method
  ''' looping over its rows, like btnPrint_Click, must not call anything that queries again before
  ''' the loop ends.
  ''' </summary>
  Dim objDataTabletemp As DataTable
  Dim CurrIndex As Integer
#Region "tsc import"

  ''' <summary>
  ''' Entry points imported from tsclib.dll. The DLL builders call them in the order openport,
  ''' clearbuffer, setup, drawing calls, printlabel, closeport. All arguments are strings except in
  ''' windowsfont.
  ''' </summary>
  Private Declare Sub openport Lib "tsclib.dll" (ByVal PrinterName As String)

  Private Declare Sub closeport Lib "tsclib.dll" ()

  Private Declare Sub sendcommand Lib "tsclib.dll" (ByVal command As String)

  Private Declare Sub setup Lib "tsclib.dll" (ByVal LabelWidth As String, ByVal LabelHeight As String, ByVal Speed As String, ByVal Density As String, ByVal Sensor As String, ByVal Vertical As String, ByVal Offset As String)

  Private Declare Sub downloadpcx Lib "tsclib.dll" (ByVal Filename As String, ByVal ImageName As String)

  Private Declare Sub barcode Lib "tsclib.dll" (ByVal X As String, ByVal Y As String, ByVal CodeType As String, ByVal Height As String, ByVal Readable As String, ByVal rotation As String, ByVal Narrow As String, ByVal Wide As String, ByVal Code As String)

  Private Declare Sub printerfont Lib "tsclib.dll" (ByVal X As String, ByVal Y As String, ByVal FontName As String, ByVal rotation As String, ByVal Xmul As String, ByVal Ymul As String, ByVal Content As String)

  Private Declare Sub clearbuffer Lib "tsclib.dll" ()

  Private Declare Sub printlabel Lib "tsclib.dll" (ByVal NumberOfSet As String, ByVal NumberOfCopy As String)

  Private Declare Sub formfeed Lib "tsclib.dll" ()

  Private Declare Sub nobackfeed Lib "tsclib.dll" ()

  ''' <summary>
  ''' Coordinates and font height are Short, so the Double values the builders pass (field value
  ''' times 8) are narrowed on the call, and a result above 32767 raises an overflow error. Face
  ''' name and text are passed as ANSI strings (LPStr).
  ''' </summary>
  Private Declare Sub windowsfont Lib "tsclib.dll" (ByVal X As Short, ByVal Y As Short, ByVal fontheight As Short, ByVal rotation As Short, ByVal fontstyle As Short, ByVal fontunderline As Short, <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal FaceName As String, <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal TextContent As String)
#End Region


  ''' <summary>
  ''' On Error Resume Next swallows any error from creating the data object, so objData keeps its
  ''' previous value, which is Nothing on the first call from the Load handler.
  ''' </summary>
  Private Sub Reset()
    On Error Resume Next
    objData = New CData(Application.StartupPath & "\data\optionbox.tornetra")

  End Sub
  ''' <summary>
  ''' Prints one item: cmbPT.Text picks the command family and ckDiv picks the single or divided
  ''' layout. A printer type matching none of the tested texts prints nothing. eqty is the item
  ''' count, and the divided builders turn it into half as many labels, rounded up.
  ''' </summary>
  Private Sub PrintThisLabel(ByVal Ename As String, ByVal Ecode As String, ByVal eqty As Double, ByVal Eprice As Double, ByVal Eprice2 As Double)
    Dim tcode As String = ""
    If cmbPT.Text = "ELTRON" Then
      If ckDiv.Checked Then
        tcode = CreatPrintCodeDIV(Ename, Ecode, eqty, Eprice, Eprice2)
      Else
        tcode = CreatPrintCode(Ename, Ecode, eqty, Eprice, Eprice2)
      End If
      ' Only the ELTRON builders return a printable string, and it goes raw to the printer named
      ' in cmbPrinter.
      RawPrinterHelper.SendStringToPrinter(cmbPrinter.Text.Trim, tcode)

    ElseIf cmbPT.Text = "GPRINTER" Or cmbPT.Text = "TSC" Then
      If ckDiv.Checked Then
        ' The DLL builders open the port, print and close it themselves and return "0", so tcode
        ' is not sent in this branch.
        tcode = CreatPrintCodeDIVTSPLDLL(Ename, Ecode, eqty, Eprice, Eprice2)

      Else
        tcode = CreatPrintCodeTSPLDLL(Ename, Ecode, eqty, Eprice, Eprice2)
      End If



    End If

  End Sub
  ''' <summary>
  ''' Builds the ELTRON command string for a label split into two identical halves. The first half
  ''' places rows from Thgt = height - 3 and the second from Thgt2 = Int(height / 2) - 3. Example:
  ''' height 40 and item y 5 give rows (37 - 5) * 10 = 320 and (17 - 5) * 10 = 120, written as
  ''' "0320" and "0120".
  ''' </summary>
  Private Function CreatPrintCodeDIV(ByVal Ename As String, ByVal Ecode As String, ByVal eqty As Double, ByVal Eprice As Double, ByVal Eprice2 As Double) As String
    ' The clamps write back into the text boxes, so the form afterwards shows the corrected heat
    ' (0..30) and font sizes (6..48). Keeping font sizes in this range holds the font field at two
    ' digits. The D1 and D2 price sizes are not clamped.
    If Val(txtHn.Text) < 0 Then txtHn.Text = "0"
    If Val(txtHn.Text) > 30 Then txtHn.Text = "30"
    If Val(txtComp_f.Text) < 6 Then txtComp_f.Text = "6"
    If Val(txtComp_f.Text) > 48 Then txtComp_f.Text = "48"

    If Val(txtItem_f.Text) < 6 Then txtItem_f.Text = "6"
    If Val(txtItem_f.Text) > 48 Then txtItem_f.Text = "48"

    If Val(txtPrice_f.Text) < 6 Then txtPrice_f.Text = "6"
    If Val(txtPrice_f.Text) > 48 Then txtPrice_f.Text = "48"

    Dim Thgt = Val(txtH.Text) - 3
    ' Labels to print = ceiling(eqty / 2), because each label carries two items. For eqty 5,
    ' Int(2.5) = 2 differs from 2.5, so the count becomes 3; eqty 4 gives 2.
    Dim qty2 As Double = Int(eqty / 2)
    If Not qty2 = (eqty / 2) Then qty2 = qty2 + 1
    ' Header lines are sent unchanged for every label. The field lines follow the STX "L" line,
    ' and the format is closed by the "E" line at the end.
    Dim tcode As String = vbStx + "m" + vbCrLf
    tcode = tcode & vbStx + "M0500" + vbCrLf
    tcode = tcode & vbStx + "O0220" + vbCrLf
    tcode = tcode & vbStx + "V0" + vbCrLf
    tcode = tcode & vbStx + "f220" + vbCrLf
    tcode = tcode & vbStx + "SE" + vbCrLf
    tcode = tcode & vbSoh + "D" + vbCrLf
    tcode = tcode & vbStx + "L" + vbCrLf
    tcode = tcode & "D11" + vbCrLf
    tcode = tcode & "PE" + vbCrLf
    tcode = tcode & "A2" + vbCrLf

    ' The H line carries the clamped heat value as plain digits, e.g. 12 gives "H12".
    tcode = tcode & "H" + Val(txtHn.Text).ToString + vbCrLf
    ' Text field layout: "1911A", the font size as two digits, the row as four digits ((Thgt - y)
    ' * 10), the column as four digits (x * 10), then the text. Format "0000" pads but does not
    ' cut, so a negative value or one of 10000 or more changes the fixed widths.
    tcode = tcode & "1911A" + Format(Val(txtComp_f.Text), "00") + Format((Thgt - Val(txtComp_y.Text)) * 10, "0000") + Format(Val(txtComp_x.Text) * 10, "0000") + cmbComp.Text.Trim() + vbCrLf

    tcode = tcode & "1911A" + Format(Val(txtItem_f.Text), "00") + Format((Thgt - Val(txtItem_y.Text)) * 10, "0000") + Format(Val(txtItem_x.Text) * 10, "0000") + Ename.Trim() + vbCrLf

    ' Not binds after =, so this tests that price2 is nonzero and differs from price. Prices 10
    ' and 8 print two price lines at the D1 and D2 positions. A price2 of 0, or one equal to
    ' price, prints one line at the normal price position.
    If Not Eprice = Eprice2 And Not Eprice2 = 0 Then
      tcode = tcode & "1911A" + Format(Val(txtPrice_fD1.Text), "00") + Format((Thgt - Val(txtPrice_yD1.Text)) * 10, "0000") + Format(Val(txtPrice_xD1.Text) * 10, "0000") + Eprice.ToString + " " + txtPrice_Curr.Text.Trim() + vbCrLf
      tcode = tcode & "1911A" + Format(Val(txtPrice_fD2.Text), "00") + Format((Thgt - Val(txtPrice_yD2.Text)) * 10, "0000") + Format(Val(txtPrice_xD2.Text) * 10, "0000") + Eprice2.ToString + " " + txtPrice_Curr.Text.Trim() + vbCrLf

    Else
      tcode = tcode & "1911A" + Format(Val(txtPrice_f.Text), "00") + Format((Thgt - Val(txtPrice_y.Text)) * 10, "0000") + Format(Val(txtPrice_x.Text) * 10, "0000") + Eprice.ToString + " " + txtPrice_Curr.Text.Trim() + vbCrLf

    End If
    ' Barcode line: "1A", then tn and tk as one digit each, bar height * 10 as three digits, row
    ' and column computed as for text, then the code.
    tcode = tcode & "1A" + Format(Val(txtBar_tn.Text), "0") + Format(Val(txtBar_tk.Text), "0") + Format(Val(txtBar_H.Text) * 10, "000") + Format((Thgt - Val(txtBar_y.Text)) * 10, "0000") + Format(Val(txtBar_x.Text) * 10, "0000") + Ecode.Trim() + vbCrLf

    ' Base row of the second half. Int truncates, so an odd height of 41 gives Int(20.5) - 3 = 17,
    ' the same as a height of 40.
    Dim Thgt2 = Int(Val(txtH.Text) / 2) - 3
    tcode = tcode & "1911A" + Format(Val(txtComp_f.Text), "00") + Format((Thgt2 - Val(txtComp_y.Text)) * 10, "0000") + Format(Val(txtComp_x.Text) * 10, "0000") + cmbComp.Text.Trim() + vbCrLf

    tcode = tcode & "1911A" + Format(Val(txtItem_f.Text), "00") + Format((Thgt2 - Val(txtItem_y.Text)) * 10, "0000") + Format(Val(txtItem_x.Text) * 10, "0000") + Ename.Trim() + vbCrLf

    If Not Eprice = Eprice2 And Not Eprice2 = 0 Then
      tcode = tcode & "1911A" + Format(Val(txtPrice_fD1.Text), "00") + Format((Thgt2 - Val(txtPrice_yD1.Text)) * 10, "0000") + Format(Val(txtPrice_xD1.Text) * 10, "0000") + Eprice.ToString + " " + txtPrice_Curr.Text.Trim() + vbCrLf
      tcode = tcode & "1911A" + Format(Val(txtPrice_fD2.Text), "00") + Format((Thgt2 - Val(txtPrice_yD2.Text)) * 10, "0000") + Format(Val(txtPrice_xD2.Text) * 10, "0000") + Eprice2.ToString + " " + txtPrice_Curr.Text.Trim() + vbCrLf

    Else
      tcode = tcode & "1911A" + Format(Val(txtPrice_f.Text), "00") + Format((Thgt2 - Val(txtPrice_y.Text)) * 10, "0000") + Format(Val(txtPrice_x.Text) * 10, "0000") + Eprice.ToString + " " + txtPrice_Curr.Text.Trim() + vbCrLf

    End If
    tcode = tcode & "1A" + Format(Val(txtBar_tn.Text), "0") + Format(Val(txtBar_tk.Text), "0") + Format(Val(txtBar_H.Text) * 10, "000") + Format((Thgt2 - Val(txtBar_y.Text)) * 10, "0000") + Format(Val(txtBar_x.Text) * 10, "0000") + Ecode.Trim() + vbCrLf

    ' Q carries the rounded-up label count as four digits, e.g. 3 gives "Q0003".
    tcode = tcode & "Q" + Format(qty2, "0000") + vbCrLf

    tcode = tcode & "E"
    CreatPrintCodeDIV = tcode
  End Function
  ''' <summary>
  ''' Builds the same command string as CreatPrintCodeDIV but for one undivided label. It uses only
  ''' the Thgt = height - 3 row base.
  ''' </summary>
  Private Function CreatPrintCode(ByVal Ename As String, ByVal Ecode As String, ByVal eqty As Double, ByVal Eprice As Double, ByVal Eprice2 As Double) As String
    If Val(txtHn.Text) < 0 Then txtHn.Text = "0"
    If Val(txtHn.Text) > 30 Then txtHn.Text = "30"
    If Val(txtComp_f.Text) < 6 Then txtComp_f.Text = "6"
    If Val(txtComp_f.Text) > 48 Then txtComp_f.Text = "48"

    If Val(txtItem_f.Text) < 6 Then txtItem_f.Text = "6"
    If Val(txtItem_f.Text) > 48 Then txtItem_f.Text = "48"

    If Val(txtPrice_f.Text) < 6 Then txtPrice_f.Text = "6"
    If Val(txtPrice_f.Text) > 48 Then txtPrice_f.Text = "48"

    Dim Thgt = Val(txtH.Text) - 3
    Dim qty2 As Double = eqty

    Dim tcode As String = vbStx + "m" + vbCrLf
    tcode = tcode & vbStx + "M0500" + vbCrLf
    tcode = tcode & vbStx + "O0220" + vbCrLf
    tcode = tcode & vbStx + "V0" + vbCrLf
    tcode = tcode & vbStx + "f220" + vbCrLf
    tcode = tcode & vbStx + "SE" + vbCrLf
    tcode = tcode & vbSoh + "D" + vbCrLf
    tcode = tcode & vbStx + "L" + vbCrLf
    tcode = tcode & "D11" + vbCrLf
    tcode = tcode & "PE" + vbCrLf
    tcode = tcode & "A2" + vbCrLf

    tcode = tcode & "H" + Val(txtHn.Text).ToString + vbCrLf
    tcode = tcode & "1911A" + Format(Val(txtComp_f.Text), "00") + Format((Thgt - Val(txtComp_y.Text)) * 10, "0000") + Format(Val(txtComp_x.Text) * 10, "0000") + cmbComp.Text.Trim() + vbCrLf
    tcode = tcode & "1911A" + Format(Val(txtItem_f.Text), "00") + Format((Thgt - Val(txtItem_y.Text)) * 10, "0000") + Format(Val(txtItem_x.Text) * 10, "0000") + Ename.Trim() + vbCrLf

    If Not Eprice = Eprice2 And Not Eprice2 = 0 Then
      tcode = tcode & "1911A" + Format(Val(txtPrice_fD1.Text), "00") + Format((Thgt - Val(txtPrice_yD1.Text)) * 10, "0000") + Format(Val(txtPrice_xD1.Text) * 10, "0000") + Eprice.ToString + " " + txtPrice_Curr.Text.Trim() + vbCrLf
      tcode = tcode & "1911A" + Format(Val(txtPrice_fD2.Text), "00") + Format((Thgt - Val(txtPrice_yD2.Text)) * 10, "0000") + Format(Val(txtPrice_xD2.Text) * 10, "0000") + Eprice2.ToString + " " + txtPrice_Curr.Text.Trim() + vbCrLf

    Else
      tcode = tcode & "1911A" + Format(Val(txtPrice_f.Text), "00") + Format((Thgt - Val(txtPrice_y.Text)) * 10, "0000") + Format(Val(txtPrice_x.Text) * 10, "0000") + Eprice.ToString + " " + txtPrice_Curr.Text.Trim() + vbCrLf

    End If
    tcode = tcode & "1A" + Format(Val(txtBar_tn.Text), "0") + Format(Val(txtBar_tk.Text), "0") + Format(Val(txtBar_H.Text) * 10, "000") + Format((Thgt - Val(txtBar_y.Text)) * 10, "0000") + Format(Val(txtBar_x.Text) * 10, "0000") + Ecode.Trim() + vbCrLf

    ' Each label carries one item, so the quantity is eqty as given.
    tcode = tcode & "Q" + Format(qty2, "0000") + vbCrLf

    tcode = tcode & "E"
    CreatPrintCode = tcode
  End Function
  ''' <summary>
  ''' Builds a TSPL command text for one label from the same fields, scaling positions and sizes by
  ''' 8. Unlike the ELTRON builders, y is used directly instead of being subtracted from a height.
  ''' </summary>
  Private Function CreatPrintCodeTSPL(ByVal Ename As String, ByVal Ecode As String, ByVal eqty As Double, ByVal Eprice As Double, ByVal Eprice2 As Double) As String

    Dim Thgt = Val(txtH.Text) - 3
    Dim qty2 As Double = eqty
    Dim tcode As String = "CLS" + vbCrLf

    ' Selects code page 1256 for the text that follows. SIZE takes the width and height boxes as
    ' typed, in mm, and the gap is fixed at 3 mm.
    tcode = tcode & "CODEPAGE 1256 " + vbCrLf

    tcode = tcode & "SIZE " + txtW.Text + " mm," + txtH.Text + " mm" + vbCrLf
    tcode = tcode & "GAP 3 mm,0" + vbCrLf
    tcode = tcode & "SPEED 6" + vbCrLf
    ' Density takes the heat field unclamped.
    tcode = tcode & "DENSITY " + Val(txtHn.Text).ToString + vbCrLf
    tcode = tcode & "DIRECTION 1" + vbCrLf

    ' Format "####" writes no digit for 0, so a field at x or y 0 produces an empty coordinate.
    ' Example: x 5 gives "40".
    tcode = tcode & "TEXT " & Format(Val(txtComp_x.Text) * 8, "####") & _
      "," & Format(Val(txtComp_y.Text) * 8, "####") & ",""" & _
      Format(Val(txtComp_f.Text), "###") & """,0,1，1，""" & cmbComp.Text.Trim() & """" & vbCrLf

    tcode = tcode & "TEXT " & Format(Val(txtItem_x.Text) * 8, "####") & _
      "," & Format(Val(txtItem_y.Text) * 8, "####") & ",""" & _
      Format(Val(txtItem_f.Text), "###") & """,0,1，1，""" & Ename.Trim() & """" & vbCrLf

    If Not Eprice = Eprice2 And Not Eprice2 = 0 Then
      tcode = tcode & "TEXT " & Format(Val(txtPrice_xD1.Text) * 8, "####") & _
        "," & Format(Val(txtPrice_yD1.Text) * 8, "####") & ",""" & _
        Format(Val(txtPrice_fD1.Text), "###") & """,0,1，1，""" & Eprice.ToString + " " + txtPrice_Curr.Text.Trim() & """" & vbCrLf

      tcode = tcode & "TEXT " & Format(Val(txtPrice_xD2.Text) * 8, "####") & _
        "," & Format(Val(txtPrice_yD2.Text) * 8, "####") & ",""" & _
        Format(Val(txtPrice_fD2.Text), "###") & """,0,1，1，""" & Eprice2.ToString + " " + txtPrice_Curr.Text.Trim() & """" & vbCrLf


    Else
      tcode = tcode & "TEXT " & Format(Val(txtPrice_x.Text) * 8, "####") & _
        "," & Format(Val(txtPrice_y.Text) * 8, "####") & ",""" & _
        Format(Val(txtPrice_f.Text), "###") & """,0,1，1，""" & Eprice.ToString + " " + txtPrice_Curr.Text.Trim() & """" & vbCrLf

    End If

    ' BARCODE takes x, y, "128", height, 1, 0, then tk and tn, then the quoted code. tk sits in
    ' the place the DLL's barcode call names Narrow, and tn in the one it names Wide.
    tcode = tcode & "BARCODE " & _
      Format(Val(txtBar_x.Text) * 8, "####") & _
      "," & Format(Val(txtBar_y.Text) * 8, "####") & ",""128""," & _
      Format(Val(txtBar_H.Text) * 8, "####") & _
      ",1,0," & Format(Val(txtBar_tk.Text), "0") & _
      "," & Format(Val(txtBar_tn.Text), "0") & _
      ",""" & Ecode.Trim() & """" & vbCrLf

    ' PRINT uses the item count as the number of copies.
    tcode = tcode & "PRINT " + Format(qty2, "####") + vbCrLf
    CreatPrintCodeTSPL = tcode
  End Function
  ''' <summary>
  ''' Divided TSPL variant. It draws the top half from the raw y values, then repeats every field
  ''' with Thgt2 = Int(height / 2) - 3 added to y, and prints ceiling(eqty / 2) copies. Example:
  ''' height 40 and bar y 4 give (17 + 4) * 8 = 168 for the second barcode.
  ''' </summary>
  Private Function CreatPrintCodeDIVTSPL(ByVal Ename As String, ByVal Ecode As String, ByVal eqty As Double, ByVal Eprice As Double, ByVal Eprice2 As Double) As String

    Dim Thgt = Val(txtH.Text) - 3
    Dim qty2 As Double = Int(eqty / 2)
    If Not qty2 = (eqty / 2) Then qty2 = qty2 + 1
    Dim tcode As String = "CLS" + vbCrLf

    tcode = tcode & "CODEPAGE 1256 " + vbCrLf
    tcode = tcode & "SIZE " + txtW.Text + " mm," + txtH.Text + " mm" + vbCrLf
    tcode = tcode & "GAP 3 mm,0" + vbCrLf
    tcode = tcode & "SPEED 6" + vbCrLf
    tcode = tcode & "DENSITY " + Val(txtHn.Text).ToString + vbCrLf
    tcode = tcode & "DIRECTION 1" + vbCrLf

    tcode = tcode & "TEXT " & Format(Val(txtComp_x.Text) * 8, "####") & _
      "," & Format(Val(txtComp_y.Text) * 8, "####") & ",""" & _
      Format(Val(txtComp_f.Text), "###") & """,0,1，1，""" & cmbComp.Text.Trim() & """" & vbCrLf

    tcode = tcode & "TEXT " & Format(Val(txtItem_x.Text) * 8, "####") & _
      "," & Format(Val(txtItem_y.Text) * 8, "####") & ",""" & _
      Format(Val(txtItem_f.Text), "###") & """,0,1，1，""" & Ename.Trim() & """" & vbCrLf

    If Not Eprice = Eprice2 And Not Eprice2 = 0 Then
      tcode = tcode & "TEXT " & Format(Val(txtPrice_xD1.Text) * 8, "####") & _
        "," & Format(Val(txtPrice_yD1.Text) * 8, "####") & ",""" & _
        Format(Val(txtPrice_fD1.Text), "###") & """,0,1，1，""" & Eprice.ToString + " " + txtPrice_Curr.Text.Trim() & """" & vbCrLf


      tcode = tcode & "TEXT " & Format(Val(txtPrice_xD2.Text) * 8, "####") & _
        "," & Format(Val(txtPrice_yD2.Text) * 8, "####") & ",""" & _
        Format(Val(txtPrice_fD2.Text), "###") & """,0,1，1，""" & Eprice2.ToString + " " + txtPrice_Curr.Text.Trim() & """" & vbCrLf


    Else
      tcode = tcode & "TEXT " & Format(Val(txtPrice_x.Text) * 8, "####") & _
        "," & Format(Val(txtPrice_y.Text) * 8, "####") & ",""" & _
        Format(Val(txtPrice_f.Text), "###") & """,0,1，1，""" & Eprice.ToString + " " + txtPrice_Curr.Text.Trim() & """" & vbCrLf

    End If
    tcode = tcode & "BARCODE " & _
      Format(Val(txtBar_x.Text) * 8, "####") & _
      "," & Format(Val(txtBar_y.Text) * 8, "####") & ",""128""," & _
      Format(Val(txtBar_H.Text) * 8, "####") & _
      ",1,0," & Format(Val(txtBar_tk.Text), "0") & _
      "," & Format(Val(txtBar_tn.Text), "0") & _
      ",""" & Ecode.Trim() & """" & vbCrLf

    ' Here the offset is added to y, whereas the ELTRON divided builder subtracts y from its base
    ' row.
    Dim Thgt2 = Int(Val(txtH.Text) / 2) - 3
    tcode = tcode & "TEXT " & Format(Val(txtComp_x.Text) * 8, "####") & _
      "," & Format((Thgt2 + Val(txtComp_y.Text)) * 8, "####") & ",""" & _
      Format(Val(txtComp_f.Text), "###") & """,0,1，1，""" & cmbComp.Text.Trim() & """" & vbCrLf

    tcode = tcode & "TEXT " & Format(Val(txtItem_x.Text) * 8, "####") & _
      "," & Format((Thgt2 + Val(txtItem_y.Text)) * 8, "####") & ",""" & _
      Format(Val(txtItem_f.Text), "###") & """,0,1，1，""" & Ename.Trim() & """" & vbCrLf

    If Not Eprice = Eprice2 And Not Eprice2 = 0 Then
      tcode = tcode & "TEXT " & Format(Val(txtPrice_xD1.Text) * 8, "####") & _
        "," & Format((Thgt2 + Val(txtPrice_yD1.Text)) * 8, "####") & ",""" & _
        Format(Val(txtPrice_fD1.Text), "###") & """,0,1，1，""" & Eprice.ToString + " " + txtPrice_Curr.Text.Trim() & """" & vbCrLf


      tcode = tcode & "TEXT " & Format(Val(txtPrice_xD2.Text) * 8, "####") & _
        "," & Format((Thgt2 + Val(txtPrice_yD2.Text)) * 8, "####") & ",""" & _
        Format(Val(txtPrice_fD2.Text), "###") & """,0,1，1，""" & Eprice2.ToString + " " + txtPrice_Curr.Text.Trim() & """" & vbCrLf

    Else
      tcode = tcode & "TEXT " & Format(Val(txtPrice_x.Text) * 8, "####") & _
        "," & Format((Thgt2 + Val(txtPrice_y.Text)) * 8, "####") & ",""" & _
        Format(Val(txtPrice_f.Text), "###") & """,0,1，1，""" & Eprice.ToString + " " + txtPrice_Curr.Text.Trim() & """" & vbCrLf
    End If

    tcode = tcode & "BARCODE " & _
       Format(Val(txtBar_x.Text) * 8, "####") & _
       "," & Format((Thgt2 + Val(txtBar_y.Text)) * 8, "####") & ",""128""," & _
       Format(Val(txtBar_H.Text) * 8, "####") & _
       ",1,0," & Format(Val(txtBar_tk.Text), "0") & _
       "," & Format(Val(txtBar_tn.Text), "0") & _
       ",""" & Ecode.Trim() & """" & vbCrLf

    tcode = tcode & "PRINT " + Format(qty2, "####") + vbCrLf
    CreatPrintCodeDIVTSPL = tcode
  End Function
  ''' <summary>
  ''' Prints one undivided label through tsclib.dll instead of building a string. It opens the port
  ''' named in cmbPrinter, sets the page up, draws the fields, prints eqty copies and closes the
  ''' port. The returned "0" is a constant.
  ''' </summary>
  Private Function CreatPrintCodeTSPLDLL(ByVal Ename As String, ByVal Ecode As String, ByVal eqty As Double, ByVal Eprice As Double, ByVal Eprice2 As Double) As String

    Dim Thgt = Val(txtH.Text) - 3
    Dim qty2 As Double = eqty


    openport(Me.cmbPrinter.Text.Trim())
    clearbuffer()
    ' setup arguments in declared order: width and height as typed, speed "6.0", density from the
    ' heat field, sensor "0", vertical "3", offset "0".
    Call setup(txtW.Text, txtH.Text, "6.0", Val(txtHn.Text).ToString, "0", "3", "0")
    '10. 設置列印方向
    sendcommand("DIRECTION 1")
    ' Text is drawn in ARIAL at x * 8, y * 8 with font height f * 8, so a font size of 10 gives
    ' height 80.
    windowsfont(Val(txtComp_x.Text) * 8, Val(txtComp_y.Text) * 8, Val(txtComp_f.Text) * 8, 0, 0, 0, "ARIAL", cmbComp.Text.Trim)
    windowsfont(Val(txtItem_x.Text) * 8, Val(txtItem_y.Text) * 8, Val(txtItem_f.Text) * 8, 0, 0, 0, "ARIAL", Ename.Trim)

    If Not Eprice = Eprice2 And Not Eprice2 = 0 Then
      windowsfont(Val(txtPrice_xD1.Text) * 8, Val(txtPrice_yD1.Text) * 8, Val(txtPrice_fD1.Text) * 8, 0, 0, 0, "ARIAL", Eprice.ToString + " " + txtPrice_Curr.Text.Trim)
      windowsfont(Val(txtPrice_xD2.Text) * 8, Val(txtPrice_yD2.Text) * 8, Val(txtPrice_fD2.Text) * 8, 0, 0, 0, "ARIAL", Eprice2.ToString + " " + txtPrice_Curr.Text.Trim)
      ' With two prices, a BAR 90 wide and 3 high is drawn at the first price's x and at its y
      ' plus 2.2, times 8. For yD1 10 that is roughly 97.6. The Double is concatenated as text, so
      ' fractional positions reach the printer as written.
      sendcommand("BAR " & Val(txtPrice_xD1.Text) * 8 & _
                  "," & ((Val(txtPrice_yD1.Text) + 2.2) * 8) & ",90,3")
    Else
      windowsfont(Val(txtPrice_x.Text) * 8, Val(txtPrice_y.Text) * 8, Val(txtPrice_f.Text) * 8, 0, 0, 0, "ARIAL", Eprice.ToString + " " + txtPrice_Curr.Text.Trim)

    End If
    ' Barcode arguments: x, y and height times 8, type "128", readable "1", rotation "0", tk as
    ' Narrow and tn as Wide.
    Call barcode(Format(Val(txtBar_x.Text) * 8, "####"), Format(Val(txtBar_y.Text) * 8, "####"), "128", Format(Val(txtBar_H.Text) * 8, "####"), "1", "0", Format(Val(txtBar_tk.Text), "0"), Format(Val(txtBar_tn.Text), "0"), Ecode.Trim())

    '11. 列印結束
    Call printlabel("1", qty2.ToString)
    ' The port is closed after printlabel, so the next item printed through this path opens it
    ' again.
    closeport()

    CreatPrintCodeTSPLDLL = "0"
  End Function

  ''' <summary>
  ''' Divided DLL variant that draws every field twice and prints ceiling(eqty / 2) copies. Its Thgt
  ''' is height / 2, neither truncated nor reduced by 3, unlike the other divided builders.
  ''' </summary>
  Private Function CreatPrintCodeDIVTSPLDLL(ByVal Ename As String, ByVal Ecode As String, ByVal eqty As Double, ByVal Eprice As Double, ByVal Eprice2 As Double) As String

    Dim Thgt = Val(txtH.Text) / 2
    Dim qty2 As Double = Int(eqty / 2)
    If Not qty2 = (eqty / 2) Then qty2 = qty2 + 1
    openport(Me.cmbPrinter.Text.Trim())
    clearbuffer()
    Call setup(txtW.Text, txtH.Text, "6.0", Val(txtHn.Text).ToString, "0", "3", "0")
    '10. 設置列印方向
    sendcommand("DIRECTION 1")
    windowsfont(Val(txtComp_x.Text) * 8, Val(txtComp_y.Text) * 8, Val(txtComp_f.Text) * 8, 0, 0, 0, "ARIAL", cmbComp.Text.Trim)
    windowsfont(Val(txtItem_x.Text) * 8, Val(txtItem_y.Text) * 8, Val(txtItem_f.Text) * 8, 0, 0, 0, "ARIAL", Ename.Trim)

    If Not Eprice = Eprice2 And Not Eprice2 = 0 Then
      windowsfont(Val(txtPrice_xD1.Text) * 8, Val(txtPrice_yD1.Text) * 8, Val(txtPrice_fD1.Text) * 8, 0, 0, 0, "ARIAL", Eprice.ToString + " " + txtPrice_Curr.Text.Trim)
      windowsfont(Val(txtPrice_xD2.Text) * 8, Val(txtPrice_yD2.Text) * 8, Val(txtPrice_fD2.Text) * 8, 0, 0, 0, "ARIAL", Eprice2.ToString + " " + txtPrice_Curr.Text.Trim)
      ' The bar in this layout is 80 wide and sits at y plus 1.5, against 90 wide and plus 2.2 in
      ' the undivided DLL layout.
      sendcommand("BAR " & Val(txtPrice_xD1.Text) * 8 & _
            "," & ((Val(txtPrice_yD1.Text) + 1.5) * 8) & ",80,3")
    Else
      windowsfont(Val(txtPrice_x.Text) * 8, Val(txtPrice_y.Text) * 8, Val(txtPrice_f.Text) * 8, 0, 0, 0, "ARIAL", Eprice.ToString + " " + txtPrice_Curr.Text.Trim)
    End If
    Call barcode(Format(Val(txtBar_x.Text) * 8, "####"), Format(Val(txtBar_y.Text) * 8, "####"), "128", Format(Val(txtBar_H.Text) * 8, "####"), "1", "0", Format(Val(txtBar_tk.Text), "0"), Format(Val(txtBar_tn.Text), "0"), Ecode.Trim())

    ' The second copy of each field keeps x and adds Thgt to y. Example: comp y 5 on height 40
    ' gives (20 + 5) * 8 = 200.
    windowsfont(Val(txtComp_x.Text) * 8, (Thgt + Val(txtComp_y.Text)) * 8, Val(txtComp_f.Text) * 8, 0, 0, 0, "ARIAL", cmbComp.Text.Trim)
    windowsfont(Val(txtItem_x.Text) * 8, (Thgt + Val(txtItem_y.Text)) * 8, Val(txtItem_f.Text) * 8, 0, 0, 0, "ARIAL", Ename.Trim)

    If Not Eprice = Eprice2 And Not Eprice2 = 0 Then
      windowsfont(Val(txtPrice_xD1.Text) * 8, (Thgt + Val(txtPrice_yD1.Text)) * 8, Val(txtPrice_fD1.Text) * 8, 0, 0, 0, "ARIAL", Eprice.ToString + " " + txtPrice_Curr.Text.Trim)
      windowsfont(Val(txtPrice_xD2.Text) * 8, (Thgt + Val(txtPrice_yD2.Text)) * 8, Val(txtPrice_fD2.Text) * 8, 0, 0, 0, "ARIAL", Eprice2.ToString + " " + txtPrice_Curr.Text.Trim)
      sendcommand("BAR " & Val(txtPrice_xD1.Text) * 8 & _
                  "," & ((Thgt + Val(txtPrice_yD1.Text) + 1.5) * 8) & ",80,3")
    Else
      windowsfont(Val(txtPrice_x.Text) * 8, (Thgt + Val(txtPrice_y.Text)) * 8, Val(txtPrice_f.Text) * 8, 0, 0, 0, "ARIAL", Eprice.ToString + " " + txtPrice_Curr.Text.Trim)

    End If
    Call barcode(Format(Val(txtBar_x.Text) * 8, "####"), Format((Thgt + Val(txtBar_y.Text)) * 8, "####"), "128", Format(Val(txtBar_H.Text) * 8, "####"), "1", "0", Format(Val(txtBar_tk.Text), "0"), Format(Val(txtBar_tn.Text), "0"), Ecode.Trim())

    '11. 列印結束
    Call printlabel("1", qty2.ToString)
    closeport()

    CreatPrintCodeDIVTSPLDLL = "0"
  End Function
  ''' <summary>
  ''' Loads the first row matching the layout name into the form controls and sets cmbPT from the
  ''' printer name. With no match, the layout fields are cleared and cmbPT and txtInfo are left as
  ''' they are. On Error Resume Next skips any assignment that fails, such as a column value that
  ''' cannot be converted, and goes on with the next one.
  ''' </summary>
  Private Sub GetlabelDataFromDB(ByVal eelabelname As String)
    On Error Resume Next
    ' Single quotes are doubled so the name can sit inside the SQL string literal.
    objDataTabletemp = objData.QueryDatabase("SELECT * FROM labelsData where labelname = '" & eelabelname.Replace("'", "''") & "'")
    If objDataTabletemp.Rows.Count > 0 Then
      cmbPrinter.Text = objDataTabletemp.Rows(0).Item("printername")
      ' The printer type is guessed from the name, case-insensitively, in the order ELTRON,
      ' GPRINTER, TSC. PrintThisLabel dispatches on cmbPT.Text, so indices 0, 1 and 2 must hold
      ' those items. A name containing none of them leaves cmbPT unchanged.
      If cmbPrinter.Text.ToUpper.Contains("ELTRON") Then
        cmbPT.SelectedIndex = 0
      Else
        If cmbPrinter.Text.ToUpper.Contains("GPRINTER") Then
          cmbPT.SelectedIndex = 1
        Else
          If cmbPrinter.Text.ToUpper.Contains("TSC") Then cmbPT.SelectedIndex = 2
        End If

      End If
      cmbComp.Text = objDataTabletemp.Rows(0).Item("companyName")
      ' The Exh01 column holds the heat/density value that the builders read from txtHn.
      txtHn.Text = objDataTabletemp.Rows(0).Item("Exh01")
      txtH.Text = objDataTabletemp.Rows(0).Item("LabelH")
      txtW.Text = objDataTabletemp.Rows(0).Item("LabelW")

      txtComp_x.Text = objDataTabletemp.Rows(0).Item("comp_x")
      txtComp_y.Text = objDataTabletemp.Rows(0).Item("comp_y")
      txtComp_f.Text = objDataTabletemp.Rows(0).Item("comp_f")

      txtItem_x.Text = objDataTabletemp.Rows(0).Item("Item_x")
      txtItem_y.Text = objDataTabletemp.Rows(0).Item("Item_y")
      txtItem_f.Text = objDataTabletemp.Rows(0).Item("Item_f")

      txtPrice_x.Text = objDataTabletemp.Rows(0).Item("price_x")
      txtPrice_y.Text = objDataTabletemp.Rows(0).Item("price_y")
      txtPrice_f.Text = objDataTabletemp.Rows(0).Item("price_f")
      txtPrice_Curr.Text = objDataTabletemp.Rows(0).Item("price_curr")

      txtBar_x.Text = objDataTabletemp.Rows(0).Item("bar_x")
      txtBar_y.Text = objDataTabletemp.Rows(0).Item("bar_y")
      txtBar_H.Text = objDataTabletemp.Rows(0).Item("bar_h")
      txtBar_tk.Text = objDataTabletemp.Rows(0).Item("bar_tk")
      txtBar_tn.Text = objDataTabletemp.Rows(0).Item("bar_tn")
      ' The Divided column is converted to Boolean for the check box.
      ckDiv.Checked = objDataTabletemp.Rows(0).Item("Divided")

      txtPrice_xD1.Text = objDataTabletemp.Rows(0).Item("price_xd1")
      txtPrice_yD1.Text = objDataTabletemp.Rows(0).Item("price_yd1")
      txtPrice_fD1.Text = objDataTabletemp.Rows(0).Item("price_fd1")

      txtPrice_xD2.Text = objDataTabletemp.Rows(0).Item("price_xd2")
      txtPrice_yD2.Text = objDataTabletemp.Rows(0).Item("price_yd2")
      txtPrice_fD2.Text = objDataTabletemp.Rows(0).Item("price_fd2")
      txtInfo.Text = "تم فتح الطابع"



    Else
      cmbPrinter.Text = ""
      cmbComp.Text = ""
      txtHn.Text = ""
      txtH.Text = ""
      txtW.Text = ""
      txtComp_x.Text = ""
      txtComp_y.Text = ""
      txtComp_f.Text = ""
      txtItem_x.Text = ""
      txtItem_y.Text = ""
      txtItem_f.Text = ""
      txtPrice_x.Text = ""
      txtPrice_y.Text = ""
      txtPrice_f.Text = ""
      txtPrice_Curr.Text = ""
      txtBar_x.Text = ""
      txtBar_y.Text = ""
      txtBar_H.Text = ""
      txtBar_tk.Text = ""
      txtBar_tn.Text = ""
      ckDiv.Checked = False
      txtPrice_xD1.Text = ""
      txtPrice_yD1.Text = ""
      txtPrice_fD1.Text = ""

      txtPrice_xD2.Text = ""
      txtPrice_yD2.Text = ""
      txtPrice_fD2.Text = ""
    End If
  End Sub
  ''' <summary>
  ''' Fills the label, printer and company lists with distinct values from labelsData, loads the
  ''' default layout named in defSet, and shows the total quantity in the printed table. Errors are
  ''' skipped one statement at a time.
  ''' </summary>
  Private Sub getCompCodes()
    On Error Resume Next
    Dim i As Integer
    cmbPrinter.Items.Clear()
    cmbLabel.Items.Clear()
    cmbComp.Items.Clear()

    objDataTabletemp = objData.QueryDatabase("SELECT distinct labelname FROM labelsData ")
    For i = 0 To objDataTabletemp.Rows.Count - 1
      cmbLabel.Items.Add(objDataTabletemp.Rows(i).Item("labelname"))

    Next
    Application.DoEvents()

    objDataTabletemp = objData.QueryDatabase("SELECT distinct printername FROM labelsData ")
    For i = 0 To objDataTabletemp.Rows.Count - 1
      cmbPrinter.Items.Add(objDataTabletemp.Rows(i).Item("printername"))

    Next
    Application.DoEvents()

    objDataTabletemp = objData.QueryDatabase("SELECT distinct companyName FROM labelsData ")
    For i = 0 To objDataTabletemp.Rows.Count - 1
      cmbComp.Items.Add(objDataTabletemp.Rows(i).Item("companyName"))

    Next
    objDataTabletemp = objData.QueryDatabase("SELECT *  FROM defSet ")
    If objDataTabletemp.Rows.Count > 0 Then
      ' The first defSet row names the default layout. Loading it runs another query, which also
      ' replaces objDataTabletemp before the next query here.
      cmbLabel.Text = objDataTabletemp.Rows(0).Item("defsetting")
      GetlabelDataFromDB(cmbLabel.Text.Trim)
    End If
    ' SUM over an empty printed table gives a null, and assigning it fails. The error is skipped
    ' and txtLabelsCount keeps its text, so with an empty box btnPrint_Click does nothing.
    objDataTabletemp = objData.QueryDatabase("SELECT sum(qty)  FROM printed ")
    If objDataTabletemp.Rows.Count > 0 Then
      txtLabelsCount.Text = objDataTabletemp.Rows(0).Item(0)
    End If


  End Sub

  ''' <summary>
  ''' Saves the form as a layout under cmbLabel's name and makes that name the default in defSet. An
  ''' existing layout of that name is replaced only after the user confirms. Cancelling exits after
  ''' defSet has already been updated.
  ''' </summary>
  Private Sub AddLAbelData()

    objData.DatabaseCommand("update defSet set defsetting = '" & cmbLabel.Text.Trim.Replace("'", "''") & "' ")

    objDataTabletemp = objData.QueryDatabase("SELECT * FROM labelsData where labelname = '" & cmbLabel.Text.Trim.Replace("'", "''") & "'")
    Dim vall As Integer
    If objDataTabletemp.Rows.Count > 0 Then
      vall = MsgBox("الطابع موجود من قبل هل تريد استبدالة", vbQuestion + vbOKCancel)
      ' Replacing is a delete followed by an insert, not a single update.
      If vall = MsgBoxResult.Ok Then
        Dim SQLstr1 As String = "delete from labelsData where labelname = '" & cmbLabel.Text.Trim.Replace("'", "''") & "'"
        objData.DatabaseCommand(SQLstr1)
      Else
        Exit Sub
      End If
    End If
    ' The column list and the values list must stay in the same order, 28 entries each. Numeric
    ' fields go in through Val, so non-numeric text is stored as 0, and text fields have their
    ' quotes doubled.
    Dim SQLstr As String = "Insert Into labelsData "
    SQLstr = SQLstr & "(labelname,printername,companyName ,Exh01,LabelH,LabelW ,comp_x,comp_y,comp_f ,Item_x,Item_y, Item_f,price_x,price_y,price_f,price_xD1,price_yD1,price_fD1,price_xD2,price_yD2,price_fD2,price_curr,bar_x,bar_y,bar_h,bar_tk,bar_tn,Divided)"
    SQLstr = SQLstr & "Values ("
    SQLstr = SQLstr & "'" & cmbLabel.Text.Trim.Replace("'", "''") & "', "
    SQLstr = SQLstr & "'" & cmbPrinter.Text.Trim.Replace("'", "''") & "', "
    SQLstr = SQLstr & "'" & cmbComp.Text.Trim.Replace("'", "''") & "', "
    SQLstr = SQLstr & " " & Val(txtHn.Text) & " , "
    SQLstr = SQLstr & " " & Val(txtH.Text) & " , "
    SQLstr = SQLstr & " " & Val(txtW.Text) & " , "
    SQLstr = SQLstr & " " & Val(txtComp_x.Text) & " , "
    SQLstr = SQLstr & " " & Val(txtComp_y.Text) & " , "
    SQLstr = SQLstr & " " & Val(txtComp_f.Text) & " , "

    SQLstr = SQLstr & " " & Val(txtItem_x.Text) & " , "
    SQLstr = SQLstr & " " & Val(txtItem_y.Text) & " , "
    SQLstr = SQLstr & " " & Val(txtItem_f.Text) & " , "


    SQLstr = SQLstr & " " & Val(txtPrice_x.Text) & " , "
    SQLstr = SQLstr & " " & Val(txtPrice_y.Text) & " , "
    SQLstr = SQLstr & " " & Val(txtPrice_f.Text) & " , "

    SQLstr = SQLstr & " " & Val(txtPrice_xD1.Text) & " , "
    SQLstr = SQLstr & " " & Val(txtPrice_yD1.Text) & " , "
    SQLstr = SQLstr & " " & Val(txtPrice_fD1.Text) & " , "

    SQLstr = SQLstr & " " & Val(txtPrice_xD2.Text) & " , "
    SQLstr = SQLstr & " " & Val(txtPrice_yD2.Text) & " , "
    SQLstr = SQLstr & " " & Val(txtPrice_fD2.Text) & " , "

    SQLstr = SQLstr & "'" & txtPrice_Curr.Text.Trim.Replace("'", "''") & "' , "

    SQLstr = SQLstr & " " & Val(txtBar_x.Text) & " , "
    SQLstr = SQLstr & " " & Val(txtBar_y.Text) & " , "
    SQLstr = SQLstr & " " & Val(txtBar_H.Text) & " , "
    SQLstr = SQLstr & " " & Val(txtBar_tk.Text) & " , "
    SQLstr = SQLstr & " " & Val(txtBar_tn.Text) & " , "
    ' Divided is written as the Boolean's text, True or False.
    SQLstr = SQLstr & " " & ckDiv.Checked & " ) "

    objData.DatabaseCommand(SQLstr)
    txtInfo.Text = "تم حفظ الطابع بنجاح"

  End Sub

  ''' <summary>
  ''' Reset must run before getCompCodes, which queries through objData.
  ''' </summary>
  Private Sub frmPrintBarcode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
    Me.Text = publicdic.Maintitletxt

    Call Reset()
    Call getCompCodes()

  End Sub
  Private Sub cmbLabel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbLabel.KeyPress
    ' The Enter key loads the typed layout. An empty name is ignored.
    If e.KeyChar = ControlChars.Cr And cmbLabel.Text.Trim <> "" Then
      GetlabelDataFromDB(cmbLabel.Text.Trim)
    End If
  End Sub

  ''' <summary>
  ''' Requires a label and a printer name. Only the heat value is clamped (0..30) before saving;
  ''' font sizes are stored as typed.
  ''' </summary>
  Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
    If cmbLabel.Text.Trim = "" Or cmbPrinter.Text.Trim = "" Then
      MsgBox("اكمل البيانات المطلوبة", MsgBoxStyle.Critical)
      Exit Sub
    End If
    If Val(txtHn.Text) < 0 Then txtHn.Text = "0"
    If Val(txtHn.Text) > 30 Then txtHn.Text = "30"

    AddLAbelData()

  End Sub

  ''' <summary>
  ''' Deletes every layout row with the typed name, with no confirmation. The fields, the lists and
  ''' defSet are not touched.
  ''' </summary>
  Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
    Dim SQLstr1 As String = "delete from labelsData where labelname = '" & cmbLabel.Text.Trim.Replace("'", "''") & "'"
    objData.DatabaseCommand(SQLstr1)
    txtInfo.Text = "تم حذف الطابع بنجاح"
  End Sub

  ''' <summary>
  ''' Lets the user pick an installed printer, puts its name in cmbPrinter and guesses cmbPT from it
  ''' the same way GetlabelDataFromDB does. Cancelling the dialog changes nothing.
  ''' </summary>
  Private Sub btnPrinter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrinter.Click
    Dim printer As New PrintDialog
    printer.PrinterSettings = New System.Drawing.Printing.PrinterSettings
    If printer.ShowDialog = DialogResult.OK Then
      cmbPrinter.Text = printer.PrinterSettings.PrinterName
      If cmbPrinter.Text.ToUpper.Contains("ELTRON") Then
        cmbPT.SelectedIndex = 0
      Else
        If cmbPrinter.Text.ToUpper.Contains("GPRINTER") Then
          cmbPT.SelectedIndex = 1
        Else
          If cmbPrinter.Text.ToUpper.Contains("TSC") Then cmbPT.SelectedIndex = 2
        End If

      End If
      txtInfo.Text = "تم اختيار الطابعة"
    End If
  End Sub

  ''' <summary>
  ''' Prints every row of the printed table, one PrintThisLabel call per row, using the layout
  ''' currently in the form. The count box only gates the loop, and the printed table is not cleared
  ''' afterwards. A null qty, price or price2 makes CDbl throw, and this handler catches nothing.
  ''' </summary>
  Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
    If Val(txtLabelsCount.Text) <= 0 Then

    Else

      objDataTabletemp = objData.QueryDatabase("SELECT * FROM printed ")
      For i As Integer = 0 To objDataTabletemp.Rows.Count - 1
        txtInfo.Text = "جارى طباعة " & objDataTabletemp.Rows(i).Item("ename") & "عدد " & objDataTabletemp.Rows(i).Item("qty")
        ' DoEvents lets the status text repaint before the print call, which blocks.
        Application.DoEvents()
        PrintThisLabel(objDataTabletemp.Rows(i).Item("ename"),
                       objDataTabletemp.Rows(i).Item("ecode"), CDbl(objDataTabletemp.Rows(i).Item("qty")), CDbl(objDataTabletemp.Rows(i).Item("price")),
                       CDbl(objDataTabletemp.Rows(i).Item("price2")))
        Application.DoEvents()

      Next
      txtInfo.Text = " تم الطباعة بنجاح"
    End If
  End Sub

End Class
