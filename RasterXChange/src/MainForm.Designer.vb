<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.txtStatus = New System.Windows.Forms.TextBox
        Me.label8 = New System.Windows.Forms.Label
        Me.rdoLandscape = New System.Windows.Forms.RadioButton
        Me.rdoPortrait = New System.Windows.Forms.RadioButton
        Me.label7 = New System.Windows.Forms.Label
        Me.label6 = New System.Windows.Forms.Label
        Me.txtPaperL = New System.Windows.Forms.TextBox
        Me.txtPaperW = New System.Windows.Forms.TextBox
        Me.openFileDlg = New System.Windows.Forms.OpenFileDialog
        Me.label5 = New System.Windows.Forms.Label
        Me.label4 = New System.Windows.Forms.Label
        Me.btnDst = New System.Windows.Forms.Button
        Me.txtDst = New System.Windows.Forms.TextBox
        Me.label3 = New System.Windows.Forms.Label
        Me.btnSrc = New System.Windows.Forms.Button
        Me.txtSrc = New System.Windows.Forms.TextBox
        Me.label2 = New System.Windows.Forms.Label
        Me.txtPrinter = New System.Windows.Forms.TextBox
        Me.label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(219, 221)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(75, 23)
        Me.btnPrint.TabIndex = 32
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(305, 221)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 33
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'txtStatus
        '
        Me.txtStatus.Enabled = False
        Me.txtStatus.Location = New System.Drawing.Point(112, 176)
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.Size = New System.Drawing.Size(268, 20)
        Me.txtStatus.TabIndex = 30
        '
        'label8
        '
        Me.label8.AutoSize = True
        Me.label8.Location = New System.Drawing.Point(11, 183)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(62, 13)
        Me.label8.TabIndex = 36
        Me.label8.Text = "Print status:"
        '
        'rdoLandscape
        '
        Me.rdoLandscape.AutoSize = True
        Me.rdoLandscape.Location = New System.Drawing.Point(219, 140)
        Me.rdoLandscape.Name = "rdoLandscape"
        Me.rdoLandscape.Size = New System.Drawing.Size(78, 17)
        Me.rdoLandscape.TabIndex = 28
        Me.rdoLandscape.TabStop = True
        Me.rdoLandscape.Text = "Landscape"
        Me.rdoLandscape.UseVisualStyleBackColor = True
        '
        'rdoPortrait
        '
        Me.rdoPortrait.AutoSize = True
        Me.rdoPortrait.Location = New System.Drawing.Point(219, 112)
        Me.rdoPortrait.Name = "rdoPortrait"
        Me.rdoPortrait.Size = New System.Drawing.Size(58, 17)
        Me.rdoPortrait.TabIndex = 27
        Me.rdoPortrait.TabStop = True
        Me.rdoPortrait.Text = "Portrait"
        Me.rdoPortrait.UseVisualStyleBackColor = True
        '
        'label7
        '
        Me.label7.AutoSize = True
        Me.label7.Location = New System.Drawing.Point(166, 140)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(23, 13)
        Me.label7.TabIndex = 35
        Me.label7.Text = "mm"
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.Location = New System.Drawing.Point(166, 112)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(23, 13)
        Me.label6.TabIndex = 34
        Me.label6.Text = "mm"
        '
        'txtPaperL
        '
        Me.txtPaperL.Location = New System.Drawing.Point(112, 137)
        Me.txtPaperL.Name = "txtPaperL"
        Me.txtPaperL.Size = New System.Drawing.Size(48, 20)
        Me.txtPaperL.TabIndex = 26
        '
        'txtPaperW
        '
        Me.txtPaperW.Location = New System.Drawing.Point(112, 109)
        Me.txtPaperW.Name = "txtPaperW"
        Me.txtPaperW.Size = New System.Drawing.Size(48, 20)
        Me.txtPaperW.TabIndex = 25
        '
        'openFileDlg
        '
        Me.openFileDlg.FileName = "openFileDlg"
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.Location = New System.Drawing.Point(11, 140)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(70, 13)
        Me.label5.TabIndex = 31
        Me.label5.Text = "Paper length:"
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Location = New System.Drawing.Point(11, 112)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(66, 13)
        Me.label4.TabIndex = 29
        Me.label4.Text = "Paper width:"
        '
        'btnDst
        '
        Me.btnDst.Location = New System.Drawing.Point(353, 66)
        Me.btnDst.Name = "btnDst"
        Me.btnDst.Size = New System.Drawing.Size(27, 23)
        Me.btnDst.TabIndex = 23
        Me.btnDst.Text = "..."
        Me.btnDst.UseVisualStyleBackColor = True
        '
        'txtDst
        '
        Me.txtDst.Location = New System.Drawing.Point(112, 66)
        Me.txtDst.Name = "txtDst"
        Me.txtDst.Size = New System.Drawing.Size(235, 20)
        Me.txtDst.TabIndex = 22
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Location = New System.Drawing.Point(11, 69)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(79, 13)
        Me.label3.TabIndex = 24
        Me.label3.Text = "Destination file:"
        '
        'btnSrc
        '
        Me.btnSrc.Location = New System.Drawing.Point(353, 40)
        Me.btnSrc.Name = "btnSrc"
        Me.btnSrc.Size = New System.Drawing.Size(27, 23)
        Me.btnSrc.TabIndex = 21
        Me.btnSrc.Text = "..."
        Me.btnSrc.UseVisualStyleBackColor = True
        '
        'txtSrc
        '
        Me.txtSrc.Location = New System.Drawing.Point(112, 40)
        Me.txtSrc.Name = "txtSrc"
        Me.txtSrc.Size = New System.Drawing.Size(235, 20)
        Me.txtSrc.TabIndex = 19
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Location = New System.Drawing.Point(11, 43)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(60, 13)
        Me.label2.TabIndex = 20
        Me.label2.Text = "Source file:"
        '
        'txtPrinter
        '
        Me.txtPrinter.Location = New System.Drawing.Point(112, 9)
        Me.txtPrinter.Name = "txtPrinter"
        Me.txtPrinter.Size = New System.Drawing.Size(268, 20)
        Me.txtPrinter.TabIndex = 17
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Location = New System.Drawing.Point(11, 12)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(69, 13)
        Me.label1.TabIndex = 18
        Me.label1.Text = "Printer name:"
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(391, 252)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.txtStatus)
        Me.Controls.Add(Me.label8)
        Me.Controls.Add(Me.rdoLandscape)
        Me.Controls.Add(Me.rdoPortrait)
        Me.Controls.Add(Me.label7)
        Me.Controls.Add(Me.label6)
        Me.Controls.Add(Me.txtPaperL)
        Me.Controls.Add(Me.txtPaperW)
        Me.Controls.Add(Me.label5)
        Me.Controls.Add(Me.label4)
        Me.Controls.Add(Me.btnDst)
        Me.Controls.Add(Me.txtDst)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.btnSrc)
        Me.Controls.Add(Me.txtSrc)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.txtPrinter)
        Me.Controls.Add(Me.label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Raster-XChange SDK Demo"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents btnPrint As System.Windows.Forms.Button
    Private WithEvents btnCancel As System.Windows.Forms.Button
    Private WithEvents txtStatus As System.Windows.Forms.TextBox
    Private WithEvents label8 As System.Windows.Forms.Label
    Private WithEvents rdoLandscape As System.Windows.Forms.RadioButton
    Private WithEvents rdoPortrait As System.Windows.Forms.RadioButton
    Private WithEvents label7 As System.Windows.Forms.Label
    Private WithEvents label6 As System.Windows.Forms.Label
    Private WithEvents txtPaperL As System.Windows.Forms.TextBox
    Private WithEvents txtPaperW As System.Windows.Forms.TextBox
    Private WithEvents openFileDlg As System.Windows.Forms.OpenFileDialog
    Private WithEvents label5 As System.Windows.Forms.Label
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents btnDst As System.Windows.Forms.Button
    Private WithEvents txtDst As System.Windows.Forms.TextBox
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents btnSrc As System.Windows.Forms.Button
    Private WithEvents txtSrc As System.Windows.Forms.TextBox
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents txtPrinter As System.Windows.Forms.TextBox
    Private WithEvents label1 As System.Windows.Forms.Label
End Class
