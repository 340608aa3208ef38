<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class calc_FlexãoTracção
    Inherits frmFlexãoDesviada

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
        Me.fraEsforços = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.lblNUnidade = New System.Windows.Forms.Label
        Me.lblMy = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.lblMyUnidade = New System.Windows.Forms.Label
        Me.lblMz = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.lblMzUnidade = New System.Windows.Forms.Label
        Me.fraEsforços.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraEsforços
        '
        Me.fraEsforços.Controls.Add(Me.Label3)
        Me.fraEsforços.Controls.Add(Me.TextBox1)
        Me.fraEsforços.Controls.Add(Me.lblNUnidade)
        Me.fraEsforços.Controls.Add(Me.lblMy)
        Me.fraEsforços.Controls.Add(Me.TextBox2)
        Me.fraEsforços.Controls.Add(Me.lblMyUnidade)
        Me.fraEsforços.Controls.Add(Me.lblMz)
        Me.fraEsforços.Controls.Add(Me.TextBox3)
        Me.fraEsforços.Controls.Add(Me.lblMzUnidade)
        Me.fraEsforços.Location = New System.Drawing.Point(292, 32)
        Me.fraEsforços.Name = "fraEsforços"
        Me.fraEsforços.Size = New System.Drawing.Size(256, 112)
        Me.fraEsforços.Text = "Design values in fire situation"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 18)
        Me.Label3.Text = "Tension force"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(125, 22)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(80, 20)
        '
        'lblNUnidade
        '
        Me.lblNUnidade.Location = New System.Drawing.Point(210, 25)
        Me.lblNUnidade.Name = "lblNUnidade"
        Me.lblNUnidade.Size = New System.Drawing.Size(36, 18)
        Me.lblNUnidade.Text = "kN"
        '
        'lblMy
        '
        Me.lblMy.Location = New System.Drawing.Point(10, 53)
        Me.lblMy.Name = "lblMy"
        Me.lblMy.Size = New System.Drawing.Size(110, 18)
        Me.lblMy.Text = "My,fi,Ed"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(125, 50)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(80, 20)
        '
        'lblMyUnidade
        '
        Me.lblMyUnidade.Location = New System.Drawing.Point(210, 53)
        Me.lblMyUnidade.Name = "lblMyUnidade"
        Me.lblMyUnidade.Size = New System.Drawing.Size(36, 18)
        Me.lblMyUnidade.Text = "kNm"
        '
        'lblMz
        '
        Me.lblMz.Location = New System.Drawing.Point(10, 81)
        Me.lblMz.Name = "lblMz"
        Me.lblMz.Size = New System.Drawing.Size(110, 18)
        Me.lblMz.Text = "Mz,fi,Ed"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(125, 78)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(80, 20)
        '
        'lblMzUnidade
        '
        Me.lblMzUnidade.Location = New System.Drawing.Point(210, 81)
        Me.lblMzUnidade.Name = "lblMzUnidade"
        Me.lblMzUnidade.Size = New System.Drawing.Size(36, 18)
        Me.lblMzUnidade.Text = "kNm"
        '
        'calc_FlexãoTracção
        '
        Me.Controls.Add(Me.fraEsforços)
        Me.Name = "calc_FlexãoTracção"
        Me.Text = "Bi-axial bending and axial force"
        Me.fraEsforços.ResumeLayout(False)
        Me.fraEsforços.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents fraEsforços As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents lblNUnidade As System.Windows.Forms.Label
    Friend WithEvents lblMy As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents lblMyUnidade As System.Windows.Forms.Label
    Friend WithEvents lblMz As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents lblMzUnidade As System.Windows.Forms.Label
End Class
