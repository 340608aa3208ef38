<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class calc_Flexão
    Inherits frmSecçãoAço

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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.Combo1 = New System.Windows.Forms.ComboBox
        Me.Combo2 = New System.Windows.Forms.ComboBox
        Me.Combo3 = New System.Windows.Forms.ComboBox
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.ReductionFactorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Text1 = New System.Windows.Forms.TextBox
        Me.Text2 = New System.Windows.Forms.TextBox
        Me.Text3 = New System.Windows.Forms.TextBox
        Me.Text4 = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.butDefine = New System.Windows.Forms.Button
        Me.lblK1 = New System.Windows.Forms.Label
        Me.lblK2 = New System.Windows.Forms.Label
        Me.optCriticalTemperatureFunctionLoads = New System.Windows.Forms.RadioButton
        Me.optFireResistanceFunctionLoads = New System.Windows.Forms.RadioButton
        Me.optLoadFunctionTemperature = New System.Windows.Forms.RadioButton
        Me.optLoadFunctionTime = New System.Windows.Forms.RadioButton
        Me.optMajorAxis = New System.Windows.Forms.RadioButton
        Me.optNO_LTB = New System.Windows.Forms.RadioButton
        Me.optWeakAxis = New System.Windows.Forms.RadioButton
        Me.optWith_LTB = New System.Windows.Forms.RadioButton
        Me.SuspendLayout()
        '
        'Combo1
        '
        Me.Combo1.Location = New System.Drawing.Point(10, 30)
        Me.Combo1.Name = "Combo1"
        Me.Combo1.Size = New System.Drawing.Size(160, 22)
        '
        'Combo2
        '
        Me.Combo2.Location = New System.Drawing.Point(10, 56)
        Me.Combo2.Name = "Combo2"
        Me.Combo2.Size = New System.Drawing.Size(160, 22)
        '
        'Combo3
        '
        Me.Combo3.Location = New System.Drawing.Point(10, 82)
        Me.Combo3.Name = "Combo3"
        Me.Combo3.Size = New System.Drawing.Size(160, 22)
        '
        'Frame1
        '
        Me.Frame1.Location = New System.Drawing.Point(10, 108)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(160, 22)
        Me.Frame1.Text = "Frame1"
        '
        'Frame2
        '
        Me.Frame2.Location = New System.Drawing.Point(10, 134)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(160, 22)
        Me.Frame2.Text = "Frame2"
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(10, 160)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(160, 22)
        Me.GroupBox1.Text = "GroupBox1"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 186)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 22)
        Me.Label1.Text = "Label1"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 212)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(160, 22)
        Me.Label4.Text = "Label4"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 238)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 22)
        Me.Label5.Text = "Label5"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(10, 264)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(160, 22)
        Me.Label7.Text = "Label7"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(10, 290)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(160, 22)
        Me.Label9.Text = "Label9"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(10, 316)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(160, 22)
        Me.Label11.Text = "Label11"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(10, 342)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(160, 22)
        Me.Label18.Text = "Label18"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(10, 368)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(160, 22)
        Me.Label19.Text = "Label19"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(10, 394)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(160, 22)
        Me.Label20.Text = "Label20"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(10, 420)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(160, 22)
        Me.Label21.Text = "Label21"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(10, 446)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(160, 22)
        Me.Label22.Text = "Label22"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(10, 472)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(160, 22)
        Me.Label23.Text = "Label23"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(180, 30)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(160, 22)
        Me.Label26.Text = "Label26"
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(180, 56)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(160, 22)
        Me.Label36.Text = "Label36"
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(180, 82)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(160, 22)
        Me.Label37.Text = "Label37"
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(180, 108)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(160, 22)
        Me.Label38.Text = "Label38"
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(180, 134)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(160, 22)
        Me.Label39.Text = "Label39"
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(180, 160)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(160, 22)
        Me.Label41.Text = "Label41"
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(180, 186)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(160, 22)
        Me.Label42.Text = "Label42"
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(180, 212)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(160, 22)
        Me.Label43.Text = "Label43"
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(180, 238)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(160, 22)
        Me.RadioButton3.Text = "RadioButton3"
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(180, 264)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(160, 22)
        Me.RadioButton4.Text = "RadioButton4"
        '
        'ReductionFactorsToolStripMenuItem
        '
        Me.ReductionFactorsToolStripMenuItem.Name = "ReductionFactorsToolStripMenuItem"
        Me.ReductionFactorsToolStripMenuItem.Text = "ReductionFactorsToolStripMenuItem"
        '
        'Text1
        '
        Me.Text1.Location = New System.Drawing.Point(180, 290)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(160, 22)
        '
        'Text2
        '
        Me.Text2.Location = New System.Drawing.Point(180, 316)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(160, 22)
        '
        'Text3
        '
        Me.Text3.Location = New System.Drawing.Point(180, 342)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(160, 22)
        '
        'Text4
        '
        Me.Text4.Location = New System.Drawing.Point(180, 368)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(160, 22)
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(180, 394)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(160, 22)
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(180, 420)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(160, 22)
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(180, 446)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(160, 22)
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(180, 472)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(160, 22)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Text = "ToolStripMenuItem1"
        '
        'butDefine
        '
        Me.butDefine.Location = New System.Drawing.Point(350, 30)
        Me.butDefine.Name = "butDefine"
        Me.butDefine.Size = New System.Drawing.Size(160, 22)
        Me.butDefine.Text = "butDefine"
        '
        'lblK1
        '
        Me.lblK1.Location = New System.Drawing.Point(350, 56)
        Me.lblK1.Name = "lblK1"
        Me.lblK1.Size = New System.Drawing.Size(160, 22)
        Me.lblK1.Text = "lblK1"
        '
        'lblK2
        '
        Me.lblK2.Location = New System.Drawing.Point(350, 82)
        Me.lblK2.Name = "lblK2"
        Me.lblK2.Size = New System.Drawing.Size(160, 22)
        Me.lblK2.Text = "lblK2"
        '
        'optCriticalTemperatureFunctionLoads
        '
        Me.optCriticalTemperatureFunctionLoads.Location = New System.Drawing.Point(350, 108)
        Me.optCriticalTemperatureFunctionLoads.Name = "optCriticalTemperatureFunctionLoads"
        Me.optCriticalTemperatureFunctionLoads.Size = New System.Drawing.Size(160, 22)
        Me.optCriticalTemperatureFunctionLoads.Text = "optCriticalTemperatureFunctionLoads"
        '
        'optFireResistanceFunctionLoads
        '
        Me.optFireResistanceFunctionLoads.Location = New System.Drawing.Point(350, 134)
        Me.optFireResistanceFunctionLoads.Name = "optFireResistanceFunctionLoads"
        Me.optFireResistanceFunctionLoads.Size = New System.Drawing.Size(160, 22)
        Me.optFireResistanceFunctionLoads.Text = "optFireResistanceFunctionLoads"
        '
        'optLoadFunctionTemperature
        '
        Me.optLoadFunctionTemperature.Location = New System.Drawing.Point(350, 160)
        Me.optLoadFunctionTemperature.Name = "optLoadFunctionTemperature"
        Me.optLoadFunctionTemperature.Size = New System.Drawing.Size(160, 22)
        Me.optLoadFunctionTemperature.Text = "optLoadFunctionTemperature"
        '
        'optLoadFunctionTime
        '
        Me.optLoadFunctionTime.Location = New System.Drawing.Point(350, 186)
        Me.optLoadFunctionTime.Name = "optLoadFunctionTime"
        Me.optLoadFunctionTime.Size = New System.Drawing.Size(160, 22)
        Me.optLoadFunctionTime.Text = "optLoadFunctionTime"
        '
        'optMajorAxis
        '
        Me.optMajorAxis.Location = New System.Drawing.Point(350, 212)
        Me.optMajorAxis.Name = "optMajorAxis"
        Me.optMajorAxis.Size = New System.Drawing.Size(160, 22)
        Me.optMajorAxis.Text = "optMajorAxis"
        '
        'optNO_LTB
        '
        Me.optNO_LTB.Location = New System.Drawing.Point(350, 238)
        Me.optNO_LTB.Name = "optNO_LTB"
        Me.optNO_LTB.Size = New System.Drawing.Size(160, 22)
        Me.optNO_LTB.Text = "optNO_LTB"
        '
        'optWeakAxis
        '
        Me.optWeakAxis.Location = New System.Drawing.Point(350, 264)
        Me.optWeakAxis.Name = "optWeakAxis"
        Me.optWeakAxis.Size = New System.Drawing.Size(160, 22)
        Me.optWeakAxis.Text = "optWeakAxis"
        '
        'optWith_LTB
        '
        Me.optWith_LTB.Location = New System.Drawing.Point(350, 290)
        Me.optWith_LTB.Name = "optWith_LTB"
        Me.optWith_LTB.Size = New System.Drawing.Size(160, 22)
        Me.optWith_LTB.Text = "optWith_LTB"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReductionFactorsToolStripMenuItem, Me.ToolStripMenuItem1})
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'calc_Flexão
        '
        Me.ClientSize = New System.Drawing.Size(520, 508)
        Me.Controls.Add(Me.Combo1)
        Me.Controls.Add(Me.Combo2)
        Me.Controls.Add(Me.Combo3)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.RadioButton3)
        Me.Controls.Add(Me.RadioButton4)
        Me.Controls.Add(Me.Text1)
        Me.Controls.Add(Me.Text2)
        Me.Controls.Add(Me.Text3)
        Me.Controls.Add(Me.Text4)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.butDefine)
        Me.Controls.Add(Me.lblK1)
        Me.Controls.Add(Me.lblK2)
        Me.Controls.Add(Me.optCriticalTemperatureFunctionLoads)
        Me.Controls.Add(Me.optFireResistanceFunctionLoads)
        Me.Controls.Add(Me.optLoadFunctionTemperature)
        Me.Controls.Add(Me.optLoadFunctionTime)
        Me.Controls.Add(Me.optMajorAxis)
        Me.Controls.Add(Me.optNO_LTB)
        Me.Controls.Add(Me.optWeakAxis)
        Me.Controls.Add(Me.optWith_LTB)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "calc_Flexão"
        Me.Text = "calc_Flexão"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents ReductionFactorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents optWeakAxis As System.Windows.Forms.RadioButton
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
End Class
