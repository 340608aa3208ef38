<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Resultados_FO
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Resultados_FO))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.btnPageSetup = New System.Windows.Forms.Button
        Me.btnPrintPreview = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PrintPreviewControl1 = New System.Windows.Forms.PrintPreviewControl
        Me.RichTextBox1 = New RichTextBoxPrintCtrl.RichTextBoxPrintCtrl.RichTextBoxPrintCtrl
        Me.butSave = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        resources.ApplyResources(Me.OpenFileDialog1, "OpenFileDialog1")
        '
        'SaveFileDialog1
        '
        resources.ApplyResources(Me.SaveFileDialog1, "SaveFileDialog1")
        '
        'btnPageSetup
        '
        Me.btnPageSetup.AccessibleDescription = Nothing
        Me.btnPageSetup.AccessibleName = Nothing
        resources.ApplyResources(Me.btnPageSetup, "btnPageSetup")
        Me.btnPageSetup.BackgroundImage = Nothing
        Me.btnPageSetup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPageSetup.Font = Nothing
        Me.btnPageSetup.Name = "btnPageSetup"
        Me.btnPageSetup.UseVisualStyleBackColor = True
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.AccessibleDescription = Nothing
        Me.btnPrintPreview.AccessibleName = Nothing
        resources.ApplyResources(Me.btnPrintPreview, "btnPrintPreview")
        Me.btnPrintPreview.BackgroundImage = Nothing
        Me.btnPrintPreview.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrintPreview.Font = Nothing
        Me.btnPrintPreview.Name = "btnPrintPreview"
        Me.btnPrintPreview.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.AccessibleDescription = Nothing
        Me.btnPrint.AccessibleName = Nothing
        resources.ApplyResources(Me.btnPrint, "btnPrint")
        Me.btnPrint.BackgroundImage = Nothing
        Me.btnPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrint.Font = Nothing
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintDocument1
        '
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AccessibleDescription = Nothing
        Me.PrintPreviewDialog1.AccessibleName = Nothing
        resources.ApplyResources(Me.PrintPreviewDialog1, "PrintPreviewDialog1")
        Me.PrintPreviewDialog1.BackgroundImage = Nothing
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Font = Nothing
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        '
        'PageSetupDialog1
        '
        Me.PageSetupDialog1.Document = Me.PrintDocument1
        '
        'Panel1
        '
        Me.Panel1.AccessibleDescription = Nothing
        Me.Panel1.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BackgroundImage = Nothing
        Me.Panel1.Controls.Add(Me.PrintPreviewControl1)
        Me.Panel1.Controls.Add(Me.RichTextBox1)
        Me.Panel1.Font = Nothing
        Me.Panel1.Name = "Panel1"
        '
        'PrintPreviewControl1
        '
        Me.PrintPreviewControl1.AccessibleDescription = Nothing
        Me.PrintPreviewControl1.AccessibleName = Nothing
        resources.ApplyResources(Me.PrintPreviewControl1, "PrintPreviewControl1")
        Me.PrintPreviewControl1.AutoZoom = False
        Me.PrintPreviewControl1.BackgroundImage = Nothing
        Me.PrintPreviewControl1.Document = Me.PrintDocument1
        Me.PrintPreviewControl1.Font = Nothing
        Me.PrintPreviewControl1.Name = "PrintPreviewControl1"
        Me.PrintPreviewControl1.Zoom = 1
        '
        'RichTextBox1
        '
        Me.RichTextBox1.AccessibleDescription = Nothing
        Me.RichTextBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox1, "RichTextBox1")
        Me.RichTextBox1.BackgroundImage = Nothing
        Me.RichTextBox1.Font = Nothing
        Me.RichTextBox1.MaximumSize = New System.Drawing.Size(1280, 1024)
        Me.RichTextBox1.Name = "RichTextBox1"
        '
        'butSave
        '
        Me.butSave.AccessibleDescription = Nothing
        Me.butSave.AccessibleName = Nothing
        resources.ApplyResources(Me.butSave, "butSave")
        Me.butSave.BackgroundImage = Nothing
        Me.butSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butSave.Font = Nothing
        Me.butSave.Name = "butSave"
        Me.butSave.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.AccessibleDescription = Nothing
        Me.Button2.AccessibleName = Nothing
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.BackgroundImage = Nothing
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.Font = Nothing
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.AccessibleDescription = Nothing
        Me.Button3.AccessibleName = Nothing
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.BackgroundImage = Nothing
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.Font = Nothing
        Me.Button3.Name = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Resultados_FO
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnPrintPreview)
        Me.Controls.Add(Me.btnPageSetup)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.butSave)
        Me.Font = Nothing
        Me.Name = "Resultados_FO"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnPageSetup As System.Windows.Forms.Button
    Friend WithEvents btnPrintPreview As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents butSave As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents RichTextBox1 As RichTextBoxPrintCtrl.RichTextBoxPrintCtrl.RichTextBoxPrintCtrl
    Friend WithEvents PrintPreviewControl1 As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents Button3 As System.Windows.Forms.Button
End Class
