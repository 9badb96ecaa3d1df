Imports System.Windows.Forms
Imports RaldeRex
Imports Xunit

Public Class MainFormTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own form, which Dispose
    ''' below releases.
    ''' </summary>
    Private ReadOnly form As New RasterXChange.MainForm

    Public Sub New()
        ' Showing the form raises its Load event, which fills the boxes that LoadFillsTheBoxes
        ' checks.
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    Private Function Box(ByVal name As String) As Control
        ' Only the form's direct children are searched by name, so every box named in these tests
        ' must sit directly on the form.
        Return form.Controls(name)
    End Function

    Private Sub Click(ByVal name As String)
        CType(Box(name), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub LoadFillsTheBoxes()
        Assert.Equal(form.m_Printer.Name, Box("txtPrinter").Text)
        ' The boxes show millimetres: 215.9 by 279.4 is the size the form loads.
        Assert.Equal("215.9", Box("txtPaperW").Text)
        Assert.Equal("279.4", Box("txtPaperL").Text)
        Assert.True(CType(Box("rdoPortrait"), RadioButton).Checked)
    End Sub

    <Fact>
    Public Sub PrintCommitsTheBoxesAndShowsTheRefusal()
        Box("txtSrc").Text = "report.pdf"
        Box("txtDst").Text = "report.tif"
        Box("txtPaperW").Text = "210"
        Box("txtPaperL").Text = "297"
        CType(Box("rdoLandscape"), RadioButton).Checked = True
        Click("btnPrint")
        Dim devMode = form.m_Printer.DevMode
        ' The printer stores paper sizes in tenths of a millimetre, so "210" becomes 2100 and
        ' "297" becomes 2970.
        Assert.Equal(2100, devMode.PaperWidth)
        Assert.Equal(2970, devMode.PaperLength)
        Assert.Equal(2, devMode.PaperOrientation)
        Assert.Equal("report.tif", devMode.OutputFileName)
        Assert.Equal(ImageFormat.format_TIFF, devMode.Format)
        Assert.Equal("BW:1", devMode.FormatParameter("Image Type"))
        Assert.Equal("CCITTFax4", devMode.FormatParameter("Compression"))
        ' Even with a source and destination set, the print attempt ends with the error text in
        ' the status box.
        Assert.Equal("! ERROR !", Box("txtStatus").Text)
    End Sub

    <Fact>
    Public Sub PrinterEventsShowInTheStatus()
        Dim events = CType(form.m_Printer, IProxy_IPrinterEvents)
        Dim status = Box("txtStatus")
        events.Fire_OnStartDoc()
        Assert.Equal("Document started", status.Text)
        events.Fire_OnStartPage()
        ' Each OnStartPage raises the page count by one.
        Assert.Equal("page 1 started", status.Text)
        events.Fire_OnStartPage()
        Assert.Equal("page 2 started", status.Text)
        events.Fire_OnEndPage()
        Assert.Equal("page finished", status.Text)
        events.Fire_OnEndDoc()
        Assert.Equal("Document finished", status.Text)
        events.Fire_OnStartPage()
        ' After OnEndDoc, the count starts again at page 1.
        Assert.Equal("page 1 started", status.Text)
    End Sub

    <Fact>
    Public Sub CancelClosesTheForm()
        Click("btnCancel")
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub ZeroSizesAndAnEmptySourceCommitWithoutPrinting()
        Box("txtPaperW").Text = "0"
        Box("txtPaperL").Text = "0"
        Click("btnPrint")
        Dim devMode = form.m_Printer.DevMode
        Assert.Equal(ImageFormat.format_TIFF, devMode.Format)
        ' A zero size is not committed, so the loaded 215.9 by 279.4 mm stays as 2159 by 2794.
        Assert.Equal(2159, devMode.PaperWidth)
        Assert.Equal(2794, devMode.PaperLength)
        ' With an empty source, the settings are still committed but nothing is printed, so the
        ' status stays empty.
        Assert.Equal("", Box("txtStatus").Text)
    End Sub

    <Fact>
    Public Sub EmptyOrNonNumericSizesLeaveThePaperAndStillPrint()
        Box("txtSrc").Text = "report.pdf"
        Box("txtPaperW").Text = ""
        Box("txtPaperL").Text = "abc"
        Click("btnPrint")
        Dim devMode = form.m_Printer.DevMode
        ' Empty or non-numeric sizes also leave the paper unchanged, yet printing is still tried.
        Assert.Equal(2159, devMode.PaperWidth)
        Assert.Equal(2794, devMode.PaperLength)
        Assert.Equal("! ERROR !", Box("txtStatus").Text)
    End Sub
End Class
