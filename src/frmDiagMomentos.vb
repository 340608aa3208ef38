''' <summary>
''' Chooses the bending moment diagram of one axis of calc_FlexãoComposta. Label1 ("y,fi,Ed" or
''' "z,fi,Ed", set by the axis button) tells which axis. RadioButton1-3 open frmMomExt,
''' frmMomCargLat or frmMomCLatExtr; RadioButton4 leaves the axis without moments.
''' </summary>
Public Class frmDiagMomentos

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Select Case True
            Case RadioButton1.Checked
                frmMomExt.Show()
            Case RadioButton2.Checked
                frmMomCargLat.Show()
            Case RadioButton3.Checked
                frmMomCLatExtr.Show()
            Case Else
                Voltar()
                Exit Sub
        End Select
        Me.Hide()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Voltar()
    End Sub

    Private Sub frmDiagMomentos_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Voltar()
        End If
    End Sub

    ''' <summary>
    ''' Back from frmMomExt, frmMomCargLat or frmMomCLatExtr to this form; closing one of them by the
    ''' user counts as Back.
    ''' </summary>
    Friend Sub Reabrir(ByVal origem As Form, ByVal e As EventArgs)
        If TypeOf e Is FormClosingEventArgs Then
            If CType(e, FormClosingEventArgs).CloseReason <> CloseReason.UserClosing Then Exit Sub
            CType(e, FormClosingEventArgs).Cancel = True
        End If
        origem.Hide()
        Me.Show()
    End Sub

    ''' <summary>
    ''' Stores the diagram of the axis in Label1 and returns to calc_FlexãoComposta. M1 and M2 are the
    ''' end moments (kNm); tipo 1 adds a point load carga (kN) at mid-span, tipo 2 a distributed load
    ''' carga (kN/m), over the length L (m), as CalcularMomento reads them. betaM is the equivalent
    ''' uniform moment factor of EN 1993-1-2 Table 4.2, by the rule encLateral uses for betaMLT. The
    ''' axis stays defined when calc_FlexãoComposta's Activated puts back the flags a stopped
    ''' Calculate saved.
    ''' </summary>
    Friend Sub Definir(ByVal M1 As Double, ByVal M2 As Double, ByVal tipo As Byte, ByVal carga As Double, ByVal L As Double, ByVal diagrama As DiagramaMomentosY_tipo)
        Dim MQ, x, Mx, Mmax, Mmin, psi, betaM As Double

        ' MQ is the moment of the lateral load alone; x is where the span moment peaks: under the
        ' point load, or where the shear is zero under the distributed load.
        If tipo = 1 Then
            MQ = carga * L / 4
            x = L / 2
        ElseIf tipo = 2 Then
            MQ = carga * L ^ 2 / 8
            x = L / 2 + (M2 - M1) / (carga * L)
        End If
        Mmax = Math.Max(M1, M2)
        Mmin = Math.Min(M1, M2)
        If tipo > 0 And x > 0 And x < L Then
            Mx = M1 + (M2 - M1) * x / L + carga * x / 2 * If(tipo = 1, 1, L - x)
            Mmax = Math.Max(Mmax, Mx)
            Mmin = Math.Min(Mmin, Mx)
        End If

        ' psi is the smaller end moment over the larger one, with its sign.
        If M1 <> 0 Or M2 <> 0 Then psi = If(Math.Abs(M1) >= Math.Abs(M2), M2 / M1, M1 / M2)
        betaM = 1.8 - 0.7 * psi
        If tipo > 0 Then
            ' deltaM is |max M| for a diagram of one sign, |max M| + |min M| when it changes sign.
            betaM += Math.Abs(MQ) / If(Mmax > 0 And Mmin < 0, Mmax - Mmin, Math.Max(Math.Abs(Mmax), Math.Abs(Mmin))) * (If(tipo = 1, 1.4, 1.3) - betaM)
        End If

        If Label1.Text.StartsWith("y") Then
            momY_M1 = M1
            momY_M2 = M2
            momY_MQ = MQ
            momY_tipo = tipo
            momY_carga = carga
            MyfiEd = Math.Max(Math.Abs(Mmax), Math.Abs(Mmin))
            momy_Mmax = MyfiEd
            MyfiEdLT = MyfiEd
            betaMy = betaM
            DiagramaMomentosY = diagrama
            DiagramaMomentosFi = FormatarNum(psi, 3)
            DiagramaMomentosValor = FormatarNum(If(Math.Abs(M1) >= Math.Abs(M2), M1, M2), 3)
            momdef_y = True
            backup_momdef_y = True
        Else
            momZ_M1 = M1
            momZ_M2 = M2
            momZ_MQ = MQ
            momZ_tipo = tipo
            momZ_carga = carga
            MzfiEd = Math.Max(Math.Abs(Mmax), Math.Abs(Mmin))
            momZ_Mmax = MzfiEd
            betaMz = betaM
            momdef_z = True
            backup_momdef_z = True
        End If
        Voltar()
    End Sub

    ''' <summary>
    ''' Shows calc_FlexãoComposta again, with its axis buttons and LTB choice brought up to date.
    ''' </summary>
    Friend Sub Voltar()
        Dim f As calc_FlexãoComposta = calc_FlexãoComposta
        Me.Hide()
        f.RadioButton3_CheckedChanged(If(f.Option1.Checked, f.Option1, If(f.Option2.Checked, f.Option2, f.Option3)), EventArgs.Empty)
        f.Show()
        f.BringToFront()
    End Sub

End Class
