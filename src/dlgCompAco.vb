' A dialog whose two radio buttons, on OK, set or clear one shared flag in _Geral and disable or
' enable the undo and redo menu items on Gráfico; Cancel closes without changing anything.
Imports System.Windows.Forms
Public Class dlgCompAco

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The flag touched depends on which of MenuInicial's RadioButton8 or RadioButton9 is
        ' checked; if neither is, no flag changes but the menu items still toggle.
        If RadioButton1.Checked Then
            If MenuInicial.RadioButton8.Checked Then
                _Geral.opção7_1 = True
            End If
            If MenuInicial.RadioButton9.Checked Then
                _Geral.opção8_1 = True
            End If
            Gráfico.UndoToolStripMenuItem.Enabled = False
            Gráfico.RedoToolStripMenuItem.Enabled = False
        Else
            If MenuInicial.RadioButton8.Checked Then
                _Geral.opção7_1 = False
            End If
            If MenuInicial.RadioButton9.Checked Then
                _Geral.opção8_1 = False
            End If
            Gráfico.UndoToolStripMenuItem.Enabled = True
            Gráfico.RedoToolStripMenuItem.Enabled = True
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub RadioButton12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged
        ' sender is typed Object, so Checked and Font resolve by late binding; the checked button
        ' is drawn bold, the other regular.
        If sender.Checked Then
            sender.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Else
            sender.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        End If
    End Sub
End Class
