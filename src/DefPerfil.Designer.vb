<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DefPerfil
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblH = New System.Windows.Forms.Label
        Me.txtH = New System.Windows.Forms.TextBox
        Me.lblMmH = New System.Windows.Forms.Label
        Me.lblB = New System.Windows.Forms.Label
        Me.txtB = New System.Windows.Forms.TextBox
        Me.lblMmB = New System.Windows.Forms.Label
        Me.lblTw = New System.Windows.Forms.Label
        Me.txtTw = New System.Windows.Forms.TextBox
        Me.lblMmTw = New System.Windows.Forms.Label
        Me.lblTf = New System.Windows.Forms.Label
        Me.txtTf = New System.Windows.Forms.TextBox
        Me.lblMmTf = New System.Windows.Forms.Label
        Me.lblR = New System.Windows.Forms.Label
        Me.txtR = New System.Windows.Forms.TextBox
        Me.lblMmR = New System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Controls.Add(Me.RadioButton4)
        Me.GroupBox1.Controls.Add(Me.RadioButton5)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 150)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Shape"
        '
        'RadioButton1
        '
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton1.Location = New System.Drawing.Point(12, 20)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(180, 22)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "I or H section"
        '
        'RadioButton2
        '
        Me.RadioButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton2.Location = New System.Drawing.Point(12, 45)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(180, 22)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "Rectangular hollow section"
        '
        'RadioButton3
        '
        Me.RadioButton3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton3.Location = New System.Drawing.Point(12, 70)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(180, 22)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.Text = "Circular hollow section"
        '
        'RadioButton4
        '
        Me.RadioButton4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton4.Location = New System.Drawing.Point(12, 95)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(180, 22)
        Me.RadioButton4.TabIndex = 3
        Me.RadioButton4.Text = "Solid rectangular section"
        '
        'RadioButton5
        '
        Me.RadioButton5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton5.Location = New System.Drawing.Point(12, 120)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(180, 22)
        Me.RadioButton5.TabIndex = 4
        Me.RadioButton5.Text = "Solid circular section"
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = Global.Elefir_EN.My.Resources.Resources.Perfil_I
        Me.PictureBox1.Location = New System.Drawing.Point(12, 170)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(200, 108)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblH)
        Me.GroupBox2.Controls.Add(Me.txtH)
        Me.GroupBox2.Controls.Add(Me.lblMmH)
        Me.GroupBox2.Controls.Add(Me.lblB)
        Me.GroupBox2.Controls.Add(Me.txtB)
        Me.GroupBox2.Controls.Add(Me.lblMmB)
        Me.GroupBox2.Controls.Add(Me.lblTw)
        Me.GroupBox2.Controls.Add(Me.txtTw)
        Me.GroupBox2.Controls.Add(Me.lblMmTw)
        Me.GroupBox2.Controls.Add(Me.lblTf)
        Me.GroupBox2.Controls.Add(Me.txtTf)
        Me.GroupBox2.Controls.Add(Me.lblMmTf)
        Me.GroupBox2.Controls.Add(Me.lblR)
        Me.GroupBox2.Controls.Add(Me.txtR)
        Me.GroupBox2.Controls.Add(Me.lblMmR)
        Me.GroupBox2.Location = New System.Drawing.Point(224, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(204, 166)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Dimensions"
        '
        'lblH
        '
        Me.lblH.Location = New System.Drawing.Point(12, 27)
        Me.lblH.Name = "lblH"
        Me.lblH.Size = New System.Drawing.Size(40, 18)
        Me.lblH.Text = "h"
        '
        'txtH
        '
        Me.txtH.Location = New System.Drawing.Point(56, 24)
        Me.txtH.Name = "txtH"
        Me.txtH.Size = New System.Drawing.Size(80, 20)
        Me.txtH.TabIndex = 0
        Me.txtH.Tag = "onlypositive"
        '
        'lblMmH
        '
        Me.lblMmH.Location = New System.Drawing.Point(142, 27)
        Me.lblMmH.Name = "lblMmH"
        Me.lblMmH.Size = New System.Drawing.Size(40, 18)
        Me.lblMmH.Text = "mm"
        '
        'lblB
        '
        Me.lblB.Location = New System.Drawing.Point(12, 55)
        Me.lblB.Name = "lblB"
        Me.lblB.Size = New System.Drawing.Size(40, 18)
        Me.lblB.Text = "b"
        '
        'txtB
        '
        Me.txtB.Location = New System.Drawing.Point(56, 52)
        Me.txtB.Name = "txtB"
        Me.txtB.Size = New System.Drawing.Size(80, 20)
        Me.txtB.TabIndex = 1
        Me.txtB.Tag = "onlypositive"
        '
        'lblMmB
        '
        Me.lblMmB.Location = New System.Drawing.Point(142, 55)
        Me.lblMmB.Name = "lblMmB"
        Me.lblMmB.Size = New System.Drawing.Size(40, 18)
        Me.lblMmB.Text = "mm"
        '
        'lblTw
        '
        Me.lblTw.Location = New System.Drawing.Point(12, 83)
        Me.lblTw.Name = "lblTw"
        Me.lblTw.Size = New System.Drawing.Size(40, 18)
        Me.lblTw.Text = "tw"
        '
        'txtTw
        '
        Me.txtTw.Location = New System.Drawing.Point(56, 80)
        Me.txtTw.Name = "txtTw"
        Me.txtTw.Size = New System.Drawing.Size(80, 20)
        Me.txtTw.TabIndex = 2
        Me.txtTw.Tag = "onlypositive"
        '
        'lblMmTw
        '
        Me.lblMmTw.Location = New System.Drawing.Point(142, 83)
        Me.lblMmTw.Name = "lblMmTw"
        Me.lblMmTw.Size = New System.Drawing.Size(40, 18)
        Me.lblMmTw.Text = "mm"
        '
        'lblTf
        '
        Me.lblTf.Location = New System.Drawing.Point(12, 111)
        Me.lblTf.Name = "lblTf"
        Me.lblTf.Size = New System.Drawing.Size(40, 18)
        Me.lblTf.Text = "tf"
        '
        'txtTf
        '
        Me.txtTf.Location = New System.Drawing.Point(56, 108)
        Me.txtTf.Name = "txtTf"
        Me.txtTf.Size = New System.Drawing.Size(80, 20)
        Me.txtTf.TabIndex = 3
        Me.txtTf.Tag = "onlypositive"
        '
        'lblMmTf
        '
        Me.lblMmTf.Location = New System.Drawing.Point(142, 111)
        Me.lblMmTf.Name = "lblMmTf"
        Me.lblMmTf.Size = New System.Drawing.Size(40, 18)
        Me.lblMmTf.Text = "mm"
        '
        'lblR
        '
        Me.lblR.Location = New System.Drawing.Point(12, 139)
        Me.lblR.Name = "lblR"
        Me.lblR.Size = New System.Drawing.Size(40, 18)
        Me.lblR.Text = "r"
        '
        'txtR
        '
        Me.txtR.Location = New System.Drawing.Point(56, 136)
        Me.txtR.Name = "txtR"
        Me.txtR.Size = New System.Drawing.Size(80, 20)
        Me.txtR.TabIndex = 4
        Me.txtR.Tag = "onlypositive"
        '
        'lblMmR
        '
        Me.lblMmR.Location = New System.Drawing.Point(142, 139)
        Me.lblMmR.Name = "lblMmR"
        Me.lblMmR.Size = New System.Drawing.Size(40, 18)
        Me.lblMmR.Text = "mm"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(282, 249)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'DefPerfil
        '
        Me.AcceptButton = Me.OK_Button
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(440, 290)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DefPerfil"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "User-defined section"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblH As System.Windows.Forms.Label
    Friend WithEvents txtH As System.Windows.Forms.TextBox
    Friend WithEvents lblMmH As System.Windows.Forms.Label
    Friend WithEvents lblB As System.Windows.Forms.Label
    Friend WithEvents txtB As System.Windows.Forms.TextBox
    Friend WithEvents lblMmB As System.Windows.Forms.Label
    Friend WithEvents lblTw As System.Windows.Forms.Label
    Friend WithEvents txtTw As System.Windows.Forms.TextBox
    Friend WithEvents lblMmTw As System.Windows.Forms.Label
    Friend WithEvents lblTf As System.Windows.Forms.Label
    Friend WithEvents txtTf As System.Windows.Forms.TextBox
    Friend WithEvents lblMmTf As System.Windows.Forms.Label
    Friend WithEvents lblR As System.Windows.Forms.Label
    Friend WithEvents txtR As System.Windows.Forms.TextBox
    Friend WithEvents lblMmR As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button

End Class
