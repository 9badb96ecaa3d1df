Imports RaldeRex

Public Class MainForm

    Dim m_PrinterFactory As PrinterFactory = New PrinterFactory   ' Printer factory object
    ''' <summary>
    ''' Declaring this field WithEvents lets the Handles clauses below attach as soon as Load
    ''' assigns the printer.
    ''' </summary>
    Public WithEvents m_Printer As Printer            ' Printer object
    Dim m_DevMode As IDevMode                         ' DevMode object
    ''' <summary>
    ''' Counts pages since the last OnEndDoc. It starts at 0 and is reset only in that handler.
    ''' </summary>
    Dim m_PageNum As Integer                          ' Current page number

    Const DMORIENT_PORTRAIT As Integer = 1            ' Portrait orientation
    Const DMORIENT_LANDSCAPE As Integer = 2           ' Landscape orientation
    
    ' Constructor
    ' *****************************************************
    Public Sub New()
        InitializeComponent()
    End Sub

    ' ********************************************************************* 
    ' Handle OnStartDoc event
    ' Parameters: 
    '             None
    '             
    ' ********************************************************************* 
    Private Function m_Printer_OnStartDoc() As Integer Handles m_Printer.OnStartDoc
        txtStatus.Text = "Document started"
        Return 0
    End Function

    ' ********************************************************************* 
    ' Handle OnStartPage event
    ' Parameters: 
    '             None
    '             
    ' ********************************************************************* 
    Private Function m_Printer_OnStartPage() As Integer Handles m_Printer.OnStartPage
        ' Increment page number counter
        Me.m_PageNum = Me.m_PageNum + 1
        ' Display page number
        txtStatus.Text = "page " & m_PageNum & " started"
        Return 0
    End Function

    ' ********************************************************************* 
    ' Handle OnEndPage event
    ' Parameters: 
    '             None
    '             
    ' ********************************************************************* 
    Private Function m_Printer_OnEndPage() As Integer Handles m_Printer.OnEndPage
        txtStatus.Text = "page finished"
        Return 0
    End Function

    ' ********************************************************************* 
    ' Handle OnEndDoc event
    ' Parameters: 
    '             None
    '             
    ' ********************************************************************* 
    Private Function m_Printer_OnEndDoc() As Integer Handles m_Printer.OnEndDoc
        txtStatus.Text = "Document finished"

        ' Reset page number counter
        Me.m_PageNum = 0
        Return 0
    End Function

    ' ********************************************************************* 
    ' Handle OnError event
    ' Parameters: 
    '             None
    '             
    ' ********************************************************************* 
    Private Function m_Printer_OnError() As Integer Handles m_Printer.OnError
        txtStatus.Text = "! ERROR !"
        Return 0
    End Function

    ' *********************************************************************
    ' User clicked on Source Browse button
    ' Show File Open Dialog and copy file name into edit box
    ' Parameters: 
    '             Click event arguments
    ' *********************************************************************
    Private Sub btnSrc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSrc.Click
        If openFileDlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtSrc.Text = openFileDlg.FileName
        End If
    End Sub

    ' *********************************************************************
    ' User clicked on Destination Browse button
    ' Show File Open Dialog and copy file name into edit box
    ' Parameters: 
    '             Click event arguments
    ' *********************************************************************
    Private Sub btnDst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDst.Click
        ' The destination shares the open dialog with the source, so each dialog starts from the
        ' last file picked in either.
        openFileDlg.CheckFileExists = False                     ' The destination may be a new file
        If openFileDlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtDst.Text = openFileDlg.FileName
        End If
        openFileDlg.CheckFileExists = True
    End Sub

    ' *********************************************************************
    ' User clicked on Print button
    ' Prepare DevMode and print source document
    ' Parameters: 
    '             Click event arguments
    ' *********************************************************************
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim nt As Integer
        Dim mm As Double

        ' m_DevMode is assigned only in MainForm_Load, so this handler depends on Load having run.
        Me.m_DevMode.OutputFileName = txtDst.Text               ' Destination file name

        ' Empty or non-numeric text reads as 0, and CInt throws above Integer range. Values of
        ' zero or less leave the DevMode width unchanged.
        Double.TryParse(txtPaperW.Text, mm)
        nt = CInt(mm * 10)
        If nt > 0 Then
            ' The box holds millimetres and the DevMode holds tenths of a millimetre, so 215.9 mm
            ' is stored as 2159.
            Me.m_DevMode.PaperWidth = nt                        ' Paper width
        End If

        Double.TryParse(txtPaperL.Text, mm)
        nt = CInt(mm * 10)
        If nt > 0 Then
            Me.m_DevMode.PaperLength = nt                       ' Paper length
        End If

        If rdoPortrait.Checked = True Then                      ' Paper orientation
            Me.m_DevMode.PaperOrientation = DMORIENT_PORTRAIT
        Else
            Me.m_DevMode.PaperOrientation = DMORIENT_LANDSCAPE
        End If

        ' All DevMode changes above take effect only after Set, so Set must stay after them and
        ' before PrintDocument.
        Me.m_DevMode.Set()                                      ' Commit the DevMode

        ' An empty source still commits the settings but prints nothing.
        If txtSrc.Text <> "" Then                               ' Print source document
            Me.m_Printer.PrintDocument(txtSrc.Text, 0)
        End If

    End Sub

    ' *********************************************************************
    ' User clicked on Cancel button
    ' Exit the application
    ' Parameters: 
    '             Click event arguments
    ' *********************************************************************
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ' *********************************************************************
    ' Populate controls when loading the form
    ' Parameters: 
    '             Loading event arguments
    ' *********************************************************************
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Create printer object
        Me.m_Printer = m_PrinterFactory.Printer("", "")

        ' Set license key
        Me.m_Printer.ProtectionKey = "Your protection key here"
        Me.m_Printer.ProtectionDevCode = "Your protection developer code here"

        ' Get printer parameters
        ' Initialize DevMode for current format
        Me.m_DevMode = Me.m_Printer.DevMode
        ' The format and its parameters are set before the settings are copied into the controls,
        ' so the controls show values for TIFF output.
        Me.m_DevMode.Format() = ImageFormat.format_TIFF
        Me.m_DevMode.FormatParameter("Image Type") = "BW:1"
        Me.m_DevMode.FormatParameter("Compression") = "CCITTFax4"

        ' Copy printer name and settings into controls
        txtPrinter.Text = Me.m_Printer.Name
        txtDst.Text = Me.m_DevMode.OutputFileName
        ' The Double quotient becomes text, so 2159 shows as "215.9", and printing stores it back
        ' as 2159.
        txtPaperW.Text = m_DevMode.PaperWidth / 10
        txtPaperL.Text = m_DevMode.PaperLength / 10
        ' Any orientation other than portrait is shown as landscape.
        If m_DevMode.PaperOrientation = DMORIENT_PORTRAIT Then
            rdoPortrait.Checked = True
        Else
            rdoLandscape.Checked = True
        End If
        
    End Sub

End Class
