Imports System.Math
''' <summary>
''' The section the user defines ("Other" in the family list): its shape and its dimensions
''' [mm]. No calcperf follows, so OK sets every section global calcperf sets, in its units; the
''' radios are read afterwards to tell the shape.
''' </summary>
Public Class DefPerfil

    Private Sub DefPerfil_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Forma_CheckedChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' I or H: h, b, tw, tf, r; rectangular hollow: h, b, t, r (outer corner radius, 0 for square
    ''' corners); circular hollow: d, t; solid rectangle: h, b; solid round: d.
    ''' </summary>
    Private Sub Forma_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged, RadioButton3.CheckedChanged, RadioButton4.CheckedChanged, RadioButton5.CheckedChanged
        Dim circular As Boolean = RadioButton3.Checked Or RadioButton5.Checked
        lblH.Text = IIf(circular, "d", "h")
        lblTw.Text = IIf(RadioButton1.Checked, "tw", "t")
        txtB.Enabled = Not circular
        txtTw.Enabled = RadioButton1.Checked Or RadioButton2.Checked Or RadioButton3.Checked
        txtTf.Enabled = RadioButton1.Checked
        txtR.Enabled = RadioButton1.Checked Or RadioButton2.Checked
        If RadioButton1.Checked Then PictureBox1.Image = My.Resources.Perfil_I
        If RadioButton2.Checked Then PictureBox1.Image = My.Resources.Perfil_RHS
        If RadioButton3.Checked Then PictureBox1.Image = My.Resources.Perfil_CHS
        If RadioButton4.Checked Then PictureBox1.Image = My.Resources.RectSolid
        If RadioButton5.Checked Then PictureBox1.Image = My.Resources.CircularSolid
    End Sub

    Private Sub Dimensao_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtH.TextChanged, txtB.TextChanged, txtTw.TextChanged, txtTf.TextChanged, txtR.TextChanged
        If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza um valor positivo!"
        If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter a valid number!"
        TextValueOk(sender, mensagem)
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim hh As Double = Val(txtH.Text), bb As Double = Val(txtB.Text), t1 As Double = Val(txtTw.Text), t2 As Double = Val(txtTf.Text), rr As Double = Val(txtR.Text)
        If RadioButton3.Checked Or RadioButton5.Checked Then bb = hh
        If Not RadioButton1.Checked Then t2 = t1
        ' A solid section's thickness, for the yield strength, is its smaller dimension.
        If RadioButton4.Checked Or RadioButton5.Checked Then t1 = Min(hh, bb) : t2 = t1
        If Not txtR.Enabled Then rr = 0

        Dim ok As Boolean = hh > 0 And bb > 0 And t1 > 0 And t2 > 0 And rr >= 0
        If RadioButton1.Checked Then ok = ok And 2 * t2 < hh And t1 < bb
        If RadioButton2.Checked Or RadioButton3.Checked Then ok = ok And 2 * t1 < Min(hh, bb)
        If Not ok Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza as dimensões da secção!"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter the dimensions of the section!"
            MsgBox(mensagem, MsgBoxStyle.Exclamation, titulo)
            mensagem = ""
            Exit Sub
        End If

        h = hh : b = bb : tw = t1 : tf = t2 : r = rr
        ' In mm: area, second moments, plastic moduli and perimeter.
        Dim area, iyy, izz, wpy, wpz, perim As Double
        It = 0 : Iw = 0 : hi = h - 2 * tf : d = hi
        Select Case True
            Case RadioButton1.Checked
                ' The formulas of the rolled-section tables (root radius r; r = 0 for welded).
                d = hi - 2 * r
                area = 2 * b * tf + hi * tw + (4 - PI) * r ^ 2
                iyy = (b * h ^ 3 - (b - tw) * hi ^ 3) / 12 + 0.03 * r ^ 4 + 0.2146 * r ^ 2 * (hi - 0.4468 * r) ^ 2
                izz = (2 * tf * b ^ 3 + hi * tw ^ 3) / 12 + 0.03 * r ^ 4 + 0.2146 * r ^ 2 * (tw + 0.4468 * r) ^ 2
                wpy = tw * h ^ 2 / 4 + (b - tw) * (h - tf) * tf + (4 - PI) / 2 * r ^ 2 * hi + (3 * PI - 10) / 3 * r ^ 3
                wpz = b ^ 2 * tf / 2 + hi * tw ^ 2 / 4 + (10 / 3 - PI) * r ^ 3 + (2 - PI / 2) * tw * r ^ 2
                It = (2 / 3 * (b - 0.63 * tf) * tf ^ 3 + hi * tw ^ 3 / 3 + 2 * tw / tf * (0.145 + 0.1 * r / tf) * (((r + tw / 2) ^ 2 + (r + tf) ^ 2 - r ^ 2) / (2 * r + tf)) ^ 4) / 10000
                Iw = tf * b ^ 3 * (h - tf) ^ 2 / 24 / 1000000
                perim = 2 * h + 4 * b - 2 * tw - (8 - 2 * PI) * r
            Case RadioButton2.Checked
                ' The outline less the hole, whose corner radius is r - t.
                Dim ai, iyi, izi, wpyi, wpzi As Double
                Retangulo(h, b, r, area, iyy, izz, wpy, wpz)
                Retangulo(h - 2 * tw, b - 2 * tw, Max(r - tw, 0), ai, iyi, izi, wpyi, wpzi)
                area -= ai : iyy -= iyi : izz -= izi : wpy -= wpyi : wpz -= wpzi
                ' EN 10210-2: It = t³·Ih/3 + 2·K·Ah, K = 2·Ah·t/Ih, on the mid-line with the mean radius.
                Dim rc As Double = (r + Max(r - tw, 0)) / 2
                Dim perimH As Double = 2 * (b - tw + h - tw) - 2 * rc * (4 - PI)
                Dim areaH As Double = (b - tw) * (h - tw) - rc ^ 2 * (4 - PI)
                It = (tw ^ 3 * perimH / 3 + 4 * areaH ^ 2 * tw / perimH) / 10000
                perim = 2 * (h + b) - (8 - 2 * PI) * r
            Case RadioButton3.Checked
                Dim di As Double = h - 2 * tw
                area = PI * (h ^ 2 - di ^ 2) / 4
                iyy = PI * (h ^ 4 - di ^ 4) / 64 : izz = iyy
                wpy = (h ^ 3 - di ^ 3) / 6 : wpz = wpy
                It = 2 * iyy / 10000
                perim = PI * h
            Case RadioButton4.Checked
                area = h * b : iyy = b * h ^ 3 / 12 : izz = h * b ^ 3 / 12 : wpy = b * h ^ 2 / 4 : wpz = h * b ^ 2 / 4
                It = Max(h, b) * Min(h, b) ^ 3 * (1 / 3 - 0.21 * Min(h, b) / Max(h, b) * (1 - Min(h, b) ^ 4 / (12 * Max(h, b) ^ 4))) / 10000
                perim = 2 * (h + b)
                hi = h : d = h
            Case Else
                area = PI * h ^ 2 / 4 : iyy = PI * h ^ 4 / 64 : izz = iyy : wpy = h ^ 3 / 6 : wpz = wpy
                It = 2 * iyy / 10000
                perim = PI * h
                hi = h : d = h
        End Select
        A = area / 100 : Pp = 0.785 * A : P = perim / 1000
        Iny = iyy / 10000 : Inz = izz / 10000
        Wy = Iny / (h / 20) : Wz = Inz / (b / 20)
        Wply = wpy / 1000 : Wplz = wpz / 1000
        iy = Sqrt(Iny / A) : iz = Sqrt(Inz / A)
        Navigation.ExposicaoOutroSolido = RadioButton4.Checked Or RadioButton5.Checked
        ' The section's name is the family's, "Other", as the checks name it, so that the demo
        ' version's check (HE 140 B only) sees no catalogue section chosen before.
        secção = ptEn("Outro", "Other")

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' A rectangle h × b [mm] with corners rounded to rr: area, second moments and plastic moduli
    ''' about its axes. Each corner loses a spandrel of area (1 - π/4)·rr² whose centroid lies
    ''' rr·(10 - 3π)/(12 - 3π) from both edges.
    ''' </summary>
    Private Shared Sub Retangulo(ByVal hh As Double, ByVal bb As Double, ByVal rr As Double, ByRef area As Double, ByRef iyy As Double, ByRef izz As Double, ByRef wpy As Double, ByRef wpz As Double)
        Dim ac As Double = (1 - PI / 4) * rr ^ 2, ec As Double = rr * (10 - 3 * PI) / (12 - 3 * PI), ic As Double = rr ^ 4 * (1 - 5 * PI / 16) - ac * ec ^ 2
        area = hh * bb - 4 * ac
        iyy = bb * hh ^ 3 / 12 - 4 * (ic + ac * (hh / 2 - ec) ^ 2)
        izz = hh * bb ^ 3 / 12 - 4 * (ic + ac * (bb / 2 - ec) ^ 2)
        wpy = bb * hh ^ 2 / 4 - 4 * ac * (hh / 2 - ec)
        wpz = hh * bb ^ 2 / 4 - 4 * ac * (bb / 2 - ec)
    End Sub

End Class
