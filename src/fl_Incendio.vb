Partial Public Class fl_Incêndio
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label92 As System.Windows.Forms.Label

    'So the program doesn't show the not valid value error at loading
    'It will only show after the user focus has been in the textbox and out
    'This will be showned if data is beeing loaded and calculation made automatic
    Private Function CheckValues() As Boolean
        mensagem = ""
        If HasInvalidValue(Me) = True Then
            If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza um valor positivo!"
            If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter a valid number!"
            MsgBox(mensagem, MsgBoxStyle.Exclamation)
            mensagem = ""
            Return False
        End If
        Return True
    End Function

    'Check if there is some value entries marked as invalid
    Private Function HasInvalidValue(ByVal All As Object) As Boolean
        Dim boolError As Boolean = False
        ' The loop does not stop at the first invalid box, so focus ends on the last invalid
        ' TextBox in control order. Containers other than GroupBox and Panel are not searched.
        For Each c As Control In All.controls
            If TypeOf c Is TextBox Then
                If TextValueValid(c) = False Then
                    boolError = True
                    c.Select()
                    c.Focus()
                End If
            End If
            If TypeOf c Is GroupBox Or TypeOf c Is Panel Then
                If HasInvalidValue(c) = True Then boolError = True
            End If
        Next
        Return boolError
    End Function

    'This is a fix to the textbox input text problem
    'This will accept only numbers and dots
    'Everytime the text in all those textboxes change, this sub is called
    Private Sub ValidateTextBoxs(ByVal All As Object)
        For Each c As Control In All.Controls
            If TypeOf c Is TextBox Then AddHandler c.TextChanged, AddressOf TextChangedEvent
            If TypeOf c Is GroupBox Or TypeOf c Is Panel Then
                ValidateTextBoxs(c)
            End If
        Next
    End Sub

    'Event triggered when the text of all those textBoxes changes
    'To change the commas to dots
    'If the value has or not a valid value, it must show a warning
    Private Sub TextChangedEvent(ByVal sender As Object, ByVal e As System.EventArgs)
        ' This is set on every change, including changes made by code such as the radio buttons,
        ' not only on typing.
        fl_SaveAsUser_Changes = True
        mensagem = ""
        'Force commas to dots
        If sender.text.contains(",") Then
            sender.text = sender.text.replace(",", ".")
            sender.selectionstart = Len(sender.text)
        End If
        'Acording with language
        If My.Settings.UserLanguagePreference = "pt" Then mensagem = "Introduza um valor positivo!"
        If My.Settings.UserLanguagePreference = "en" Then mensagem = "Please enter a valid number!"
        'Check if it is a positive number
        TextValueOk(sender, mensagem)
    End Sub

    'Declare a public variable 
    'Check if de data has been changed, or saved
    'If the data was saved, dont show that it was not, and vise-versa
    Private m_gravou As Boolean
    Public Property Gravou() As Boolean
        Get
            Return m_gravou
        End Get
        Set(ByVal value As Boolean)
            m_gravou = value
        End Set
    End Property

    'Declare a public variable 
    'Check if the file is opened
    Private m_OpenedFile As Boolean
    Public Property OpenedFile() As Boolean
        Get
            Return m_OpenedFile
        End Get
        Set(ByVal value As Boolean)
            m_OpenedFile = value
        End Set
    End Property

    Public Sub LoadMe(Optional ByVal MakeChanges As Boolean = False)
        Dim I As Short
        Dim line As String = ""

        ' LoadMe runs again from fl_OpenFile, so the list is rebuilt rather than added to.
        ComboBox1.Items.Clear()
        If My.Settings.UserLanguagePreference = "pt" Then
            FileOpen(1, dir_Renamed & "\data\ocupacao_pt.ini", OpenMode.Input)
        End If
        If My.Settings.UserLanguagePreference = "en" Then
            FileOpen(1, dir_Renamed & "\data\ocupacao_en.ini", OpenMode.Input)
        End If

        Do While Not EOF(1)
            Input(1, line)
            For I = 1 To 256
                If Mid(line, I, 1) = ";" Then
                    ComboBox1.Items.Add(Mid(line, 1, I - 1))
                    I = 256
                End If
            Next I
        Loop
        FileClose(1)

        ' This is appended after the file entries, so it is always the last item.
        If My.Settings.UserLanguagePreference = "pt" Then
            ComboBox1.Items.Add("Outro tipo de ocupação")
        End If

        If My.Settings.UserLanguagePreference = "en" Then
            ComboBox1.Items.Add("Other occupancy type")
        End If

        'Input Hidden Parameters from thermic models
        If QfuncT Then
            'Hide parameters from leters
            TextBox16.Visible = False
            ComboBox2.Visible = False
            TextBox18.Visible = False
            TextBox20.Visible = False
        Else
            'Hide parameters from leters
            TextBox16.Visible = True
            ComboBox2.Visible = True
            TextBox18.Visible = True
            TextBox20.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Every selection resets the options first: CheckBox8, 9 and 10 become checked and all the
    ''' others unchecked, before anything is read from the file.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        CheckBox1.Checked = False
        CheckBox2.Checked = False
        CheckBox3.Checked = False
        CheckBox4.Checked = False
        CheckBox5.Checked = False
        CheckBox6.Checked = False
        CheckBox7.Checked = False
        CheckBox8.Checked = True
        CheckBox9.Checked = True
        CheckBox10.Checked = True
        CheckBox11.Checked = False

        Dim line As String = ""
        Dim A() As String
        Dim ClassificacaoModalidade As String = ""

        ' Item order is the index order used by the growth-class mapping below, so 600, 300, 150,
        ' 75 must stay at indices 0 to 3. Clearing also drops any earlier selection, so an unknown
        ' class leaves no item selected.
        ComboBox2.Items.Clear()
        ComboBox2.Items.Add(600)
        ComboBox2.Items.Add(300)
        ComboBox2.Items.Add(150)
        ComboBox2.Items.Add(75)
        If My.Settings.UserLanguagePreference = "pt" Then ComboBox2.Items.Add("Outra")
        If My.Settings.UserLanguagePreference = "en" Then ComboBox2.Items.Add("Other")

        'Se o tipo de ocupação for outro
        If ComboBox1.SelectedIndex = 9 Then
            TextBox11.Text = ""
            TextBox16.Text = ""
            ComboBox2.SelectedIndex = 0
        Else
            If My.Settings.UserLanguagePreference = "pt" Then
                FileOpen(1, dir_Renamed & "\data\ocupacao_pt.ini", OpenMode.Input)
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                FileOpen(1, dir_Renamed & "\data\ocupacao_en.ini", OpenMode.Input)
            End If
            ' Each line is split into A(0) name, A(1) growth class, A(2) for TextBox11 and A(3)
            ' for TextBox16. The loop does not stop on a match, so if two lines share a name the
            ' last one wins.
            Do While Not EOF(1)
                Input(1, line)
                A = line.Split(";")
                'The class "a" is alwais the first
                If ComboBox1.Text = A(0) Then
                    ClassificacaoModalidade = A(1)
                    TextBox11.Text = A(2)
                    TextBox16.Text = A(3)
                End If
            Loop
            FileClose(1)
            If My.Settings.UserLanguagePreference = "pt" Then
                Select Case ClassificacaoModalidade
                    Case "Lenta"
                        'Combobox2 explorations (the selectedIndex) start on value = 0
                        ComboBox2.SelectedIndex = 0
                    Case "Média"
                        ComboBox2.SelectedIndex = 1
                    Case "Rápida"
                        ComboBox2.SelectedIndex = 2
                    Case "Ultra-rápida"
                        ComboBox2.SelectedIndex = 3
                End Select
            End If
            If My.Settings.UserLanguagePreference = "en" Then
                Select Case ClassificacaoModalidade
                    Case "Slow"
                        'Combobox2 explorations (the selectedIndex) start on value = 0
                        ComboBox2.SelectedIndex = 0
                    Case "Medium"
                        ComboBox2.SelectedIndex = 1
                    Case "Fast"
                        ComboBox2.SelectedIndex = 2
                    Case "Ultra-fast"
                        ComboBox2.SelectedIndex = 3
                End Select
            End If
        End If

        'If the selected user occupancy type is other, clear combobox
        If ComboBox1.SelectedIndex = ComboBox1.Items.Count - 1 Then ComboBox2.Text = ""

    End Sub

    Private Sub Command1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command1.Click
        sair()
    End Sub

    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        ' The form is hidden, not closed, so its entries are kept when it is shown again.
        Me.Hide()
        Curvas.Show()
        Curvas.BringToFront()
    End Sub

    'This value is not currently on a textbox on the interface
    'But data is calculated inside the code
    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        fl_SaveAsUser_Changes = True
        If sender.checked Then
            ' Writing TextBox2 raises its TextChanged handler, which marks the data as changed and
            ' re-validates the value.
            TextBox2.Text = "0.87"
        Else
            TextBox2.Text = "0.7"
        End If
    End Sub

    'Disable Lefth Frame if no Local Fire is selected
    Private Sub RadioButton3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        ' The same sender.checked value drives all five controls, so the labels and TextBox13 are
        ' always enabled or disabled together.
        fl_SaveAsUser_Changes = True
        If sender.checked Then
            Label79.Enabled = True
            Label80.Enabled = True
            Label81.Enabled = True
            Label82.Enabled = True
            TextBox13.Enabled = True
        Else
            Label79.Enabled = False
            Label80.Enabled = False
            Label81.Enabled = False
            Label82.Enabled = False
            TextBox13.Enabled = False
        End If
    End Sub
End Class
