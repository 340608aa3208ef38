Imports System.Math

Partial Public Class calc_Flexão
    Inherits frmSecçãoAço

    Public M As Double 'Para a comboMaterial

    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Text4 As System.Windows.Forms.TextBox
    Friend WithEvents lblK1 As System.Windows.Forms.Label
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Public WithEvents Text1 As System.Windows.Forms.TextBox
    Public WithEvents TextBox4 As System.Windows.Forms.TextBox

    Private Sub refreshMomento()
        ' Nothing is recalculated unless ComboBox1 is at index 1.
        If encLateral.ComboBox1.SelectedIndex = 1 Then 'CC entre laterais 
            Dim L, P, b, c As Double
            Dim M_2 As Double

            If encLateral.ComboExperiencia.SelectedIndex = 1 Or encLateral.ComboExperiencia.SelectedIndex = 3 Then
                b = Val(encLateral.TextBox4.Text) 'Md
                ' The sign flip comes before Mm1 is formed, so c takes the flipped sign of b as
                ' well.
                If encLateral.RadioButton5.Checked Then b = -b
                c = Val(encLateral.TextBox1.Text) * b 'Mm1
                ' Text4 is divided by 1000, so an input of 6000 gives L = 6.
                L = (Val(Me.Text4.Text)) / 1000 'L
                P = Val(encLateral.TextBox3.Text) 'P
                If encLateral.ComboExperiencia.SelectedIndex = 1 Then 'CC P linear
                    ' P and L must be nonzero here. Worked numbers: b = 0, c = 0, P = 8, L = 6
                    ' gives (24)^2 / 16 = 36, the same as P*L^2/8.
                    M_2 = Abs(b + 1 / (2 * P) * ((c - b) / L + P * L / 2) ^ 2) ' Mm2
                    ' As in encLateral, the span moment counts only when zero shear lies inside the span.
                    If ((c - b) / L + P * L / 2) / P < 0 Or ((c - b) / L + P * L / 2) / P > L Then M_2 = 0
                    ' The value shown is the largest magnitude among the two end moments and the
                    ' span moment.
                    Text1.Text = FormatarNum(Max(Max(M_2, Abs(b)), Abs(c)), 3)
                Else 'CC P uniforme
                    ' L must be nonzero. Worked numbers: b = 0, c = 0, P = 8, L = 6 gives (0 + 4)
                    ' * 3 = 12.
                    M_2 = Abs(b + ((c - b) / L + P / 2) * (L / 2)) ' Mm2
                    Text1.Text = FormatarNum(Max(Max(M_2, Abs(b)), Abs(c)), 3)
                End If
            Else '(Ramsey ou/e ruin moment) - Se nao for CC1
                L = Val(Me.Text4.Text) / 1000
                P = Val(encLateral.TextBox5.Text)
                ' Only indices 0, 2 and 4 write Text1 here, so any other index leaves the earlier
                ' value on screen.
                If encLateral.ComboExperiencia.SelectedIndex = 0 Then Text1.Text = FormatarNum(P * L ^ 2 / 8, 3) 'CC1
                If encLateral.ComboExperiencia.SelectedIndex = 2 Then Text1.Text = FormatarNum(P * L / 4, 3) 'CC2
                If encLateral.ComboExperiencia.SelectedIndex = 4 Then Text1.Text = FormatarNum(P * L / 4, 3) 'CC4

            End If
            TextBox4.Text = Text1.Text


        End If
    End Sub

    Protected Overrides Sub Combo2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        secção = Combo2.Text 'Define a secção
        If (secção <> "Outra" And secção <> "Other") Then
            calcperf(secção) 'verifica se é uma secção standard ou não. Não é, vai ao ficheiro 
        End If
        ' calcperf gets the full text, and the cut to 21 characters only applies after that call.
        secção = Microsoft.VisualBasic.Left(secção, 21).Trim

        If EncLat Then ' Se existe encurvadura lateral então acede aos dados e obtem los C1 e C2
            ' When mensagem is not empty, C1 and C2 keep their earlier values and are still shown
            ' below.
            If mensagem = "" Then ' Se não existir mensagem de aviso, então é calculado o C1 e o C2, mensagem de aviso é referente ao “alfa_LT <aLT,o’, do DAN.
                With encLateral
                    If (.ComboBox1.SelectedIndex = 0) Then 'Se for encurvadura lateral 
                        calcEncLat1(Val(.TextBox1.Text))
                    ElseIf (.ComboBox1.SelectedIndex = 1) Then ' EEL2
                        calcEncLat2(.ComboExperiencia.SelectedIndex)
                    End If
                End With
            End If
            'Os valores são  mostrados na calc_fleão
            With Me
                .Frame1.Visible = False
                .GroupBox1.Visible = True
                .TextBox1.Text = FormatarNum(C1, 3)
                .TextBox2.Text = FormatarNum(C2, 3)
                .Show()
                .BringToFront()
            End With
        End If

        ' This runs only after the form has been shown with C1 and C2 filled in.
        If EncLat Then refreshC1C2Mcr()

    End Sub

    Private Sub Form9_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Combo1.Items.Add("HD")
        Combo1.Items.Add("HE")
        Combo1.Items.Add("HL")
        Combo1.Items.Add("HP")
        Combo1.Items.Add("IPN")
        Combo1.Items.Add("IPE")
        Combo1.Items.Add("UB")
        Combo1.Items.Add("UC")
        Combo1.Items.Add("W")
        Combo1.Items.Add("CHS")
        Combo1.Items.Add("SHS")
        Combo1.Items.Add("RHS")
        Combo1.SelectedIndex = 0

        'Preencher as combobox
        Me.Combo3.Items.Clear()
        Combo3.Items.Add("S235")
        Combo3.Items.Add("S275")
        Combo3.Items.Add("S355")
        Combo3.Items.Add("S450")
        Combo3.Items.Add("S275 N/NL")
        Combo3.Items.Add("S355 N/NL")
        Combo3.Items.Add("S420 N/NL")
        Combo3.Items.Add("S460 N/NL")
        Combo3.Items.Add("S275 M/ML")
        Combo3.Items.Add("S355 M/ML")
        Combo3.Items.Add("S420 M/ML")
        Combo3.Items.Add("S460 M/ML")
        Combo3.Items.Add("S235 W")
        Combo3.Items.Add("S355 W")
        Combo3.Items.Add("S460 Q/QL/QL1")
        Combo3.SelectedIndex = 0

        Dim str As String = ""

        If My.Settings.UserLanguagePreference = "pt" Then
            str = "Outro"
            Combo1.Items.Add("Outro")
        End If
        If My.Settings.UserLanguagePreference = "en" Then
            Combo1.Items.Add("Other")
            str = "Other"
        End If
        ' The other-grade entry is added after the fixed grades, so it is always last in Combo3.
        Combo3.Items.Add(str & "...")

        AddSSGrades()

        AddMenus()

        ActualTipoAco = enumTiposAco.Carbono

        'Validations
        ValidateTextBoxs(Me)

        GroupBox1.Height = 76 'Esconder
        Me.Height = 447
    End Sub

    Private Sub Command1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command1.Click
        sair()
    End Sub

    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click
        Navigation.MechanicalForm = Me
        Calcular(False)
    End Sub

    'Intermedio (Happens when refreshing C1 and C2)
    Public Sub ChangeK1()
        lblK1.Text = FormatarNum(k1, 2)
    End Sub

    Public Sub CalcularIntermedio()
        ' The label is updated before the calculation runs.
        ChangeK1()
        Calcular(True)
    End Sub

End Class
