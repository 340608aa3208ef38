<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVigaContínua
    Inherits frmFlexãoK1K2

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
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.fraViga = New System.Windows.Forms.GroupBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblVão = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.lblVãoUnidade = New System.Windows.Forms.Label
        Me.lblCarga = New System.Windows.Forms.Label
        Me.Text1 = New System.Windows.Forms.TextBox
        Me.lblCargaUnidade = New System.Windows.Forms.Label
        Me.fraAnálise = New System.Windows.Forms.GroupBox
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.Text2 = New System.Windows.Forms.TextBox
        Me.lblTemperatura = New System.Windows.Forms.Label
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.Text3 = New System.Windows.Forms.TextBox
        Me.lblTempo = New System.Windows.Forms.Label
        Me.fraViga.SuspendLayout()
        Me.fraAnálise.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(10, 20)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(175, 30)
        Me.Label19.Text = "Non-uniform temperature across the cross-section"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(10, 52)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(175, 30)
        Me.Label15.Text = "Non-uniform temperature along the beam (span/support)"
        '
        'Label31
        '
        Me.Label31.Text = "1.0/?"
        '
        'fraViga
        '
        Me.fraViga.Controls.Add(Me.RadioButton1)
        Me.fraViga.Controls.Add(Me.Label4)
        Me.fraViga.Controls.Add(Me.RadioButton2)
        Me.fraViga.Controls.Add(Me.Label5)
        Me.fraViga.Controls.Add(Me.lblVão)
        Me.fraViga.Controls.Add(Me.TextBox1)
        Me.fraViga.Controls.Add(Me.lblVãoUnidade)
        Me.fraViga.Controls.Add(Me.lblCarga)
        Me.fraViga.Controls.Add(Me.Text1)
        Me.fraViga.Controls.Add(Me.lblCargaUnidade)
        Me.fraViga.Location = New System.Drawing.Point(12, 152)
        Me.fraViga.Name = "fraViga"
        Me.fraViga.Size = New System.Drawing.Size(536, 160)
        Me.fraViga.Text = "Continuous beam under uniform load, bending about the major axis"
        '
        'RadioButton1
        '
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(12, 20)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(500, 20)
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "End span"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(30, 41)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(500, 18)
        Me.Label4.Text = "Continuous at one end: plastic hinges at the inner support and in the span."
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(12, 62)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(500, 20)
        Me.RadioButton2.Text = "Interior span"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(30, 83)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(500, 18)
        Me.Label5.Text = "Continuous at both ends: plastic hinges at both supports and in the span."
        '
        'lblVão
        '
        Me.lblVão.Location = New System.Drawing.Point(12, 110)
        Me.lblVão.Name = "lblVão"
        Me.lblVão.Size = New System.Drawing.Size(250, 18)
        Me.lblVão.Text = "Span, L"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(270, 107)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(80, 20)
        '
        'lblVãoUnidade
        '
        Me.lblVãoUnidade.Location = New System.Drawing.Point(356, 110)
        Me.lblVãoUnidade.Name = "lblVãoUnidade"
        Me.lblVãoUnidade.Size = New System.Drawing.Size(40, 18)
        Me.lblVãoUnidade.Text = "mm"
        '
        'lblCarga
        '
        Me.lblCarga.Location = New System.Drawing.Point(12, 134)
        Me.lblCarga.Name = "lblCarga"
        Me.lblCarga.Size = New System.Drawing.Size(250, 18)
        Me.lblCarga.Text = "Design load in fire situation, qfi,Ed"
        '
        'Text1
        '
        Me.Text1.Location = New System.Drawing.Point(270, 131)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(80, 20)
        '
        'lblCargaUnidade
        '
        Me.lblCargaUnidade.Location = New System.Drawing.Point(356, 134)
        Me.lblCargaUnidade.Name = "lblCargaUnidade"
        Me.lblCargaUnidade.Size = New System.Drawing.Size(40, 18)
        Me.lblCargaUnidade.Text = "kN/m"
        '
        'fraAnálise
        '
        Me.fraAnálise.Controls.Add(Me.RadioButton5)
        Me.fraAnálise.Controls.Add(Me.RadioButton6)
        Me.fraAnálise.Controls.Add(Me.RadioButton4)
        Me.fraAnálise.Controls.Add(Me.Text2)
        Me.fraAnálise.Controls.Add(Me.lblTemperatura)
        Me.fraAnálise.Controls.Add(Me.RadioButton3)
        Me.fraAnálise.Controls.Add(Me.Text3)
        Me.fraAnálise.Controls.Add(Me.lblTempo)
        Me.fraAnálise.Location = New System.Drawing.Point(12, 320)
        Me.fraAnálise.Name = "fraAnálise"
        Me.fraAnálise.Size = New System.Drawing.Size(536, 128)
        Me.fraAnálise.Text = "Analysis"
        '
        'RadioButton5
        '
        Me.RadioButton5.Checked = True
        Me.RadioButton5.Location = New System.Drawing.Point(12, 20)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(340, 22)
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "Critical temperature"
        '
        'RadioButton6
        '
        Me.RadioButton6.Location = New System.Drawing.Point(12, 45)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(340, 22)
        Me.RadioButton6.Text = "Fire resistance time (from the critical temperature)"
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(12, 70)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(340, 22)
        Me.RadioButton4.Text = "Load resistance at a given temperature"
        '
        'Text2
        '
        Me.Text2.Enabled = False
        Me.Text2.Location = New System.Drawing.Point(360, 70)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(80, 20)
        '
        'lblTemperatura
        '
        Me.lblTemperatura.Location = New System.Drawing.Point(446, 73)
        Me.lblTemperatura.Name = "lblTemperatura"
        Me.lblTemperatura.Size = New System.Drawing.Size(40, 18)
        Me.lblTemperatura.Text = "ºC"
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(12, 95)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(340, 22)
        Me.RadioButton3.Text = "Load resistance at a given time"
        '
        'Text3
        '
        Me.Text3.Enabled = False
        Me.Text3.Location = New System.Drawing.Point(360, 95)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(80, 20)
        '
        'lblTempo
        '
        Me.lblTempo.Location = New System.Drawing.Point(446, 98)
        Me.lblTempo.Name = "lblTempo"
        Me.lblTempo.Size = New System.Drawing.Size(40, 18)
        Me.lblTempo.Text = "min"
        '
        'Command3
        '
        Me.Command3.Location = New System.Drawing.Point(448, 458)
        '
        'frmVigaContínua
        '
        Me.ClientSize = New System.Drawing.Size(560, 496)
        Me.Frame1.Controls.Add(Me.Label19)
        Me.Frame1.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.fraViga)
        Me.Controls.Add(Me.fraAnálise)
        Me.Name = "frmVigaContínua"
        Me.fraViga.ResumeLayout(False)
        Me.fraViga.PerformLayout()
        Me.fraAnálise.ResumeLayout(False)
        Me.fraAnálise.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents fraViga As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblVão As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents lblVãoUnidade As System.Windows.Forms.Label
    Friend WithEvents lblCarga As System.Windows.Forms.Label
    Friend WithEvents Text1 As System.Windows.Forms.TextBox
    Friend WithEvents lblCargaUnidade As System.Windows.Forms.Label
    Friend WithEvents fraAnálise As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents Text2 As System.Windows.Forms.TextBox
    Friend WithEvents lblTemperatura As System.Windows.Forms.Label
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents Text3 As System.Windows.Forms.TextBox
    Friend WithEvents lblTempo As System.Windows.Forms.Label
End Class
