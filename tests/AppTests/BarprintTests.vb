Imports barprint

Public Class BarprintTests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own form and its own copy
    ''' of the layout file.
    ''' </summary>
    Private ReadOnly form As New frmPrintBarcode
    Private ReadOnly data As CData = FreshCopy("optionbox.tornetra")

    Private Function Box(ByVal name As String) As Control
        Return Ctl(Of Control)(form, name)
    End Function

    Private Sub Open(ByVal window As frmPrintBarcode)
        ' The data object must be in place before the Load handler runs, so that the form reads
        ' the test's copy.
        SetPrivate(window, "objData", data)
        Click(window, "frmPrintBarcode_Load")
    End Sub

    Private Sub EnterLayout(ByVal name As String)
        Box("cmbLabel").Text = name
        ' Character 13 stands for Enter, which these tests use to load the layout named in the
        ' box.
        CallPrivate(form, "cmbLabel_KeyPress", Nothing, New KeyPressEventArgs(ChrW(13)))
    End Sub

    ''' <summary>
    ''' Fills the layout boxes, prints every pending row with the given printer type and returns what
    ''' the printer stand-in received.
    ''' </summary>
    Private Function PrintAs(ByVal type As String, ByVal divided As Boolean) As String
        ' A new GUID in the printer name gives each call its own output file, so a second call
        ' does not read the first one's text.
        Dim printer As String = type & "_" & Guid.NewGuid().ToString("N")
        For Each pair As String In {"txtW=40", "txtH=50", "txtHn=12", "txtComp_x=2", "txtComp_y=3", "txtComp_f=8",
                                    "txtItem_x=2", "txtItem_y=10", "txtItem_f=10", "txtPrice_x=2", "txtPrice_y=20", "txtPrice_f=12",
                                    "txtPrice_xD1=2", "txtPrice_yD1=20", "txtPrice_fD1=9", "txtPrice_xD2=20", "txtPrice_yD2=20", "txtPrice_fD2=12",
                                    "txtBar_x=3", "txtBar_y=30", "txtBar_H=10", "txtBar_tk=3", "txtBar_tn=1", "txtPrice_Curr=LE", "cmbComp=متجر"}
            Box(pair.Split("="c)(0)).Text = pair.Split("="c)(1)
        Next
        Box("cmbPrinter").Text = printer
        Ctl(Of ComboBox)(form, "cmbPT").Text = type
        Ctl(Of CheckBox)(form, "ckDiv").Checked = divided
        Click(form, "btnPrint_Click")
        ' The printed text is read back from a file named after the printer, in LABELPRINTER_DIR
        ' or in /tmp/labelprinter when that variable is unset.
        Dim folder As String = If(Environment.GetEnvironmentVariable("LABELPRINTER_DIR"), "/tmp/labelprinter")
        Return IO.File.ReadAllText(IO.Path.Combine(folder, printer))
    End Function

    Private Sub QueueTwoItems()
        ' The last three values are the count, the price and a second price: 0 gives one price
        ' line (12.5 LE), while 8 gives the pair 9 LE and 8 LE in the print tests.
        data.DatabaseCommand("insert into printed values ('شاى ليبتون', '6221', 5, 12.5, 0)")
        data.DatabaseCommand("insert into printed values ('Rice', '7001', 4, 9, 8)")
        Open(form)
    End Sub

    <Fact>
    Sub OpenFillsTheListsLoadsTheDefaultLayoutAndCountsPendingLabels()
        QueueTwoItems()
        Assert.Equal(Maintitletxt, form.Text)
        Assert.Contains(Of Object)("40x25", Ctl(Of ComboBox)(form, "cmbLabel").Items.Cast(Of Object))
        Assert.Equal("40x25", Box("cmbLabel").Text)
        Assert.Equal("ELTRON_TLP2844", Box("cmbPrinter").Text)
        Assert.Equal("ELTRON", Box("cmbPT").Text)
        Assert.Equal("25", Box("txtH").Text)
        ' 5 + 4 labels from the two queued rows make 9.
        Assert.Equal("9", Box("txtLabelsCount").Text)
    End Sub

    <Fact>
    Sub EnterLoadsALayoutByNameAndAnUnknownNameClearsTheBoxes()
        Open(form)
        EnterLayout("no such layout")
        Assert.Equal("", Box("txtH").Text)
        Assert.Equal("", Box("cmbPrinter").Text)
        EnterLayout("40x25")
        Assert.Equal("25", Box("txtH").Text)
        Assert.Equal("متجر", Box("cmbComp").Text)
    End Sub

    <Fact>
    Sub SaveKeepsHeatInRangeStoresTheLayoutAndMakesItTheDefault()
        Open(form)
        Box("cmbLabel").Text = "60x40"
        Box("cmbPrinter").Text = "TSC_TTP244"
        Box("txtHn").Text = "45"
        Ctl(Of CheckBox)(form, "ckDiv").Checked = True
        Click(form, "btnSave_Click")
        ' A heat of 45 comes back as 30 after saving, and the reopened form shows 30 too.
        Assert.Equal("30", Box("txtHn").Text)
        Assert.Equal("60x40", Scalar(data, "select defsetting from defSet"))

        ' A second form opened on the same data shows that the layout and the default were stored,
        ' not just kept in the first form's boxes.
        Dim reopened As New frmPrintBarcode
        Open(reopened)
        Assert.Equal("60x40", Ctl(Of Control)(reopened, "cmbLabel").Text)
        Assert.Equal("TSC", Ctl(Of Control)(reopened, "cmbPT").Text)
        Assert.Equal("30", Ctl(Of Control)(reopened, "txtHn").Text)
        Assert.True(Ctl(Of CheckBox)(reopened, "ckDiv").Checked)
    End Sub

    <Fact>
    Sub DeleteRemovesTheLayout()
        Open(form)
        Click(form, "btnDel_Click")
        Assert.Equal(0L, Scalar(data, "select count(*) from labelsData where labelname = '40x25'"))
    End Sub

    <Fact>
    Sub EltronSendsEachPendingRowAsRawText()
        QueueTwoItems()
        Dim oneUp As String = PrintAs("ELTRON", False)
        Assert.StartsWith(ChrW(2) & "m" & vbCrLf, oneUp)
        ' H12 is the heat, and Q0005 and Q0004 are the counts of the two rows; the rows match
        ' (height − 3 − y) × 10, so 50 − 3 − 3 = 44 gives 0440 for the company line and y = 20
        ' gives 0270 for the prices.
        For Each line As String In {"H12", "1911A0804400020متجر", "1911A1003700020شاى ليبتون", "1911A1202700020" & "12.5 LE",
                                    "1A1310001700030" & "6221", "Q0005", "1911A0902700020" & "9 LE", "1911A1202700200" & "8 LE", "Q0004"}
            Assert.Contains(vbCrLf & line & vbCrLf, oneUp)
        Next

        ' Two-up: the copies are halved and rounded up, the second label based on half the height.
        Dim twoUp As String = PrintAs("ELTRON", True)
        ' The second label's company row uses height 25, so 25 − 3 − 3 = 19 gives 0190, and the
        ' counts 5 and 4 become 3 and 2.
        For Each line As String In {"1911A0804400020متجر", "1911A0801900020متجر", "Q0003", "Q0002"}
            Assert.Contains(vbCrLf & line & vbCrLf, twoUp)
        Next
    End Sub

    <Fact>
    Sub EltronKeepsHeatAndFontsInRange()
        For Each pair As String In {"txtHn=-5", "txtComp_f=3", "txtItem_f=60", "txtPrice_f=5"}
            Box(pair.Split("="c)(0)).Text = pair.Split("="c)(1)
        Next
        Dim code As String = CStr(CallPrivate(form, "CreatPrintCode", "Tea", "1", 1.0, 2.0, 0.0))
        ' Heat −5 comes out as H0, fonts 3, 60 and 5 become 6, 48 and 6, and the boxes are
        ' rewritten with the clamped values.
        Assert.Contains(vbCrLf & "H0" & vbCrLf, code)
        Assert.Equal({"0", "6", "48", "6"}, {Box("txtHn").Text, Box("txtComp_f").Text, Box("txtItem_f").Text, Box("txtPrice_f").Text})
    End Sub

    <Fact>
    Sub TscPrintsEachPendingRowThroughTheLibrary()
        QueueTwoItems()
        Dim oneUp As String = PrintAs("TSC", False)
        ' TSC positions are millimetres times 8: x 2 gives 16, y 3 gives 24 and y 30 gives 240;
        ' sizes scale the same way, font 8 to 64, font 12 to 96 and bar height 10 to 80.
        For Each line As String In {"CLS", "SIZE 40 mm, 50 mm", "DENSITY 12", "GAP 3 mm, 0 mm", "DIRECTION 1",
                                    "TEXT 16,24,""ARIAL"",0,64,64,""متجر""", "TEXT 16,80,""ARIAL"",0,80,80,""شاى ليبتون""", "TEXT 16,160,""ARIAL"",0,96,96,""12.5 LE""",
                                    "BARCODE 24,240,""128"",80,1,0,3,1,""6221""", "PRINT 1,5",
                                    "TEXT 16,160,""ARIAL"",0,72,72,""9 LE""", "TEXT 160,160,""ARIAL"",0,96,96,""8 LE""", "BAR 16,177.6,90,3", "PRINT 1,4"}
            Assert.Contains(line & vbCrLf, oneUp)
        Next

        Dim twoUp As String = PrintAs("GPRINTER", True)
        ' Two-up moves the second label down by 200 dots, half the 50 mm height times 8, so 24
        ' becomes 224 and 240 becomes 440.
        For Each line As String In {"TEXT 16,224,""ARIAL"",0,64,64,""متجر""", "TEXT 16,280,""ARIAL"",0,80,80,""شاى ليبتون""", "BARCODE 24,440,""128"",80,1,0,3,1,""6221""", "PRINT 1,3",
                                    "BAR 16,172,80,3", "BAR 16,372,80,3", "PRINT 1,2"}
            Assert.Contains(line & vbCrLf, twoUp)
        Next
    End Sub
End Class
