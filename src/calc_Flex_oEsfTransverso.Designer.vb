<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class calc_FlexãoEsfTransverso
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
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.fraEixo = New System.Windows.Forms.GroupBox
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.RadioButton9 = New System.Windows.Forms.RadioButton
        Me.fraEsforços = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.lblVUnidade = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.lblMUnidade = New System.Windows.Forms.Label
        Me.fraAnálise = New System.Windows.Forms.GroupBox
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.Text1 = New System.Windows.Forms.TextBox
        Me.lblTemperatura = New System.Windows.Forms.Label
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.Text3 = New System.Windows.Forms.TextBox
        Me.lblTempo = New System.Windows.Forms.Label
        Me.fraEixo.SuspendLayout()
        Me.fraEsforços.SuspendLayout()
        Me.fraAnálise.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(175, 30)
        Me.Label4.Text = "Non-uniform temperature across the cross-section"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(175, 30)
        Me.Label5.Text = "Non-uniform temperature along the beam"
        '
        'fraEixo
        '
        Me.fraEixo.Controls.Add(Me.RadioButton8)
        Me.fraEixo.Controls.Add(Me.RadioButton9)
        Me.fraEixo.Location = New System.Drawing.Point(12, 152)
        Me.fraEixo.Name = "fraEixo"
        Me.fraEixo.Size = New System.Drawing.Size(268, 84)
        Me.fraEixo.Text = "Bending axis"
        '
        'RadioButton8
        '
        Me.RadioButton8.Checked = True
        Me.RadioButton8.Location = New System.Drawing.Point(12, 22)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(240, 22)
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Text = "Major axis (y-y)"
        '
        'RadioButton9
        '
        Me.RadioButton9.Location = New System.Drawing.Point(12, 50)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(240, 22)
        Me.RadioButton9.Text = "Minor axis (z-z)"
        '
        'fraEsforços
        '
        Me.fraEsforços.Controls.Add(Me.Label9)
        Me.fraEsforços.Controls.Add(Me.TextBox2)
        Me.fraEsforços.Controls.Add(Me.lblVUnidade)
        Me.fraEsforços.Controls.Add(Me.Label25)
        Me.fraEsforços.Controls.Add(Me.TextBox3)
        Me.fraEsforços.Controls.Add(Me.lblMUnidade)
        Me.fraEsforços.Location = New System.Drawing.Point(292, 152)
        Me.fraEsforços.Name = "fraEsforços"
        Me.fraEsforços.Size = New System.Drawing.Size(256, 84)
        Me.fraEsforços.Text = "Design values in fire situation"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(10, 25)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(110, 18)
        Me.Label9.Text = "Shear force:"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(125, 22)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(80, 20)
        '
        'lblVUnidade
        '
        Me.lblVUnidade.Location = New System.Drawing.Point(210, 25)
        Me.lblVUnidade.Name = "lblVUnidade"
        Me.lblVUnidade.Size = New System.Drawing.Size(36, 18)
        Me.lblVUnidade.Text = "kN"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(10, 53)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(110, 18)
        Me.Label25.Text = "Bending moment:"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(125, 50)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(80, 20)
        '
        'lblMUnidade
        '
        Me.lblMUnidade.Location = New System.Drawing.Point(210, 53)
        Me.lblMUnidade.Name = "lblMUnidade"
        Me.lblMUnidade.Size = New System.Drawing.Size(36, 18)
        Me.lblMUnidade.Text = "kNm"
        '
        'fraAnálise
        '
        Me.fraAnálise.Controls.Add(Me.RadioButton7)
        Me.fraAnálise.Controls.Add(Me.RadioButton1)
        Me.fraAnálise.Controls.Add(Me.RadioButton6)
        Me.fraAnálise.Controls.Add(Me.Text1)
        Me.fraAnálise.Controls.Add(Me.lblTemperatura)
        Me.fraAnálise.Controls.Add(Me.RadioButton5)
        Me.fraAnálise.Controls.Add(Me.Text3)
        Me.fraAnálise.Controls.Add(Me.lblTempo)
        Me.fraAnálise.Location = New System.Drawing.Point(12, 244)
        Me.fraAnálise.Name = "fraAnálise"
        Me.fraAnálise.Size = New System.Drawing.Size(536, 128)
        Me.fraAnálise.Text = "Analysis"
        '
        'RadioButton7
        '
        Me.RadioButton7.Checked = True
        Me.RadioButton7.Location = New System.Drawing.Point(12, 20)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(340, 22)
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Text = "Critical temperature"
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(12, 45)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(340, 22)
        Me.RadioButton1.Text = "Fire resistance time (from the critical temperature)"
        '
        'RadioButton6
        '
        Me.RadioButton6.Location = New System.Drawing.Point(12, 70)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(340, 22)
        Me.RadioButton6.Text = "Resistance at a given temperature"
        '
        'Text1
        '
        Me.Text1.Enabled = False
        Me.Text1.Location = New System.Drawing.Point(360, 70)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(80, 20)
        '
        'lblTemperatura
        '
        Me.lblTemperatura.Location = New System.Drawing.Point(446, 73)
        Me.lblTemperatura.Name = "lblTemperatura"
        Me.lblTemperatura.Size = New System.Drawing.Size(40, 18)
        Me.lblTemperatura.Text = "ºC"
        '
        'RadioButton5
        '
        Me.RadioButton5.Location = New System.Drawing.Point(12, 95)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(340, 22)
        Me.RadioButton5.Text = "Resistance at a given time"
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
        Me.Command3.Location = New System.Drawing.Point(448, 382)
        '
        'calc_FlexãoEsfTransverso
        '
        Me.ClientSize = New System.Drawing.Size(560, 420)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.fraEixo)
        Me.Controls.Add(Me.fraEsforços)
        Me.Controls.Add(Me.fraAnálise)
        Me.Name = "calc_FlexãoEsfTransverso"
        Me.Text = "Bending and shear"
        Me.fraEixo.ResumeLayout(False)
        Me.fraEsforços.ResumeLayout(False)
        Me.fraEsforços.PerformLayout()
        Me.fraAnálise.ResumeLayout(False)
        Me.fraAnálise.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents fraEixo As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents fraEsforços As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents lblVUnidade As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents lblMUnidade As System.Windows.Forms.Label
    Friend WithEvents fraAnálise As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents Text1 As System.Windows.Forms.TextBox
    Friend WithEvents lblTemperatura As System.Windows.Forms.Label
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents Text3 As System.Windows.Forms.TextBox
    Friend WithEvents lblTempo As System.Windows.Forms.Label
End Class
