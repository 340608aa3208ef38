' Builds the profile-and-material section of a report as RTF text and appends it to the shared
' string value; nothing is returned. r_perfil reads many module-level values (section name, class,
' dimensions, section properties, steel type, option flags) and the language setting, so callers
' must set these before the call. It writes a localized heading, the geometry, and one block of
' section properties picked by the first option flag that is True. It then writes a steel
' description with its grade and Young modulus. Nothing is appended when opção7_1 or opção8_1 is
' set.
Option Explicit On
Option Strict On

Imports System.Drawing.Printing


Imports Microsoft.VisualBasic.ApplicationServices
Partial Module _Relatório

    Public Sub r_perfil()

        ' i holds the offset into tipo_aço for stainless grades. It is only assigned in the
        ' non-carbon branch.
        Dim i As Integer

        ' The empty Then branch means either option flag suppresses the whole profile section.
        ' OrElse stops at the first flag that is True.
        If opção7_1 OrElse opção8_1 Then

        Else

            ' Language is compared exactly with "pt" and "en". Any other setting drops the
            ' headings and localized labels, while the text shared by both languages still
            ' appears.
            If My.Settings.UserLanguagePreference = "pt" Then value += "\par\par {\b\ul PERFIL}"
            If My.Settings.UserLanguagePreference = "en" Then value += "\par\par {\b\ul PROFILE}"
            value += "\par\par {\b " & secção
            ' In Portuguese the extra "e" turns "Class" into "Classe", so classe "2" gives "
            ' (Classe 2)". An empty classe leaves out the bracket entirely.
            If classe <> "" Then
                value += " (Class"
                If My.Settings.UserLanguagePreference = "pt" Then value += "e"
                value += " " & classe & ")"
            End If
            value += "}\par"
            ' strOutro must match the localized name stored in perfil for a user-defined profile,
            ' so the comparisons below work in either language.
            Dim strOutro As String = "Outro"
            If My.Settings.UserLanguagePreference = "en" Then strOutro = "Other"

            ' When defMassividade is set, dimensions, area and perimeter are skipped, but the
            ' section properties below still print.
            If Not defMassividade Then
                ' VB And binds tighter than Or, so this reads CHS or (Other and RadioButton3). Or
                ' and And don't short-circuit, so the RadioButton is read even when perfil is CHS.
                If perfil = "CHS" Or perfil = strOutro And DefPerfil.RadioButton3.Checked Then
                    value += "\par d = " & h & " mm"
                    value += "\par t = " & tw & " mm"
                ElseIf perfil = strOutro And DefPerfil.RadioButton5.Checked Then
                    value += "\par d = " & h & " mm"
                ElseIf perfil = strOutro And DefPerfil.RadioButton4.Checked Then
                    value += "\par h = " & h & " mm"
                    value += "\par b = " & b & " mm"
                ElseIf perfil = "SHS" Or perfil = "RHS" Or perfil = strOutro And DefPerfil.RadioButton2.Checked Then
                    value += "\par h = " & h & " mm"
                    value += "\par b = " & b & " mm"
                    value += "\par t = " & tw & " mm"
                    If perfil <> "SHS" AndAlso perfil <> "RHS" Then
                        value += "\par r = " & r & " mm"
                    End If
                ElseIf (perfil = "L") Then
                    value += "\par h = " & h & " mm"
                    value += "\par b = " & b & " mm"
                    value += "\par t\dn3\fs15 w\up0\fs18  = " & tw & " mm"
                    value += "\par t\dn3\fs15 f\up0\fs18  = " & tf & " mm"
                Else
                    value += "\par h = " & h & " mm"
                    value += "\par b = " & b & " mm"
                    value += "\par t\dn3\fs15 w\up0\fs18  = " & tw & " mm"
                    value += "\par t\dn3\fs15 f\up0\fs18  = " & tf & " mm"
                    value += "\par r = " & r & " mm"
                End If
                ' A is multiplied by 10^2 and rounded to a whole number, so A = 53.8 gives "5380
                ' mm²". P keeps three decimals.
                value += "\par A = " & Math.Round(A * 10 ^ 2, 0) & " mm²"

                value += "\par P = " & Math.Round(P, 3) & " m²/m"
            End If

            ' Comparing the constant True with each flag in turn selects the first flag that is
            ' True. At most one block of section properties is printed, even when several options
            ' are set.
            Dim curve = True
            ' The factors convert to the mm units in the labels: radii of gyration ×10, moduli
            ' ×1000, second moments ×10^4 and warping constant ×10^6.
            If curve = opção3 Then '2ª ordem elástica
                value += "\par\par A\dn3\fs15 v\up0\fs18  = " & Math.Round(Av, 0) & " mm²"
            ElseIf curve = opção5 Then '1ª ordem plástica
                value += "\par\par W\dn3\fs15 el,z\up0\fs18  = " & Math.Round(Wz * 1000, 0) & " mm³"
                value += "\par W\dn3\fs15 pl,z\up0\fs18  = " & Math.Round(Wplz * 1000, 0) & " mm³"
            ElseIf curve = opçãoB Then '1ª ordem elástica
                ' Here Av keeps three decimals, unlike the whole number printed for opção3.
                value += "\par\par A\dn3\fs15 v\up0\fs18  = " & Math.Round(Av, 3) & " mm²"
                value += "\par\par W\dn3\fs15 el,y\up0\fs18  = " & Math.Round(Wy * 1000, 0) & " mm³"
                value += "\par W\dn3\fs15 pl,y\up0\fs18  = " & Math.Round(Wply * 1000, 0) & " mm³"
            ElseIf curve = opção2 Then '2ª ordem plástica
                ' For example, iy = 4.15 becomes 41.5 mm after ×10 and rounding to one decimal.
                value += "\par\par i\dn3\fs15 y\up0\fs18  = " & Math.Round(iy * 10, 1) & " mm"
                value += "\par i\dn3\fs15 z\up0\fs18  = " & Math.Round(iz * 10, 1) & " mm"
            ElseIf curve = opção4 Then 'ajustada
                value += "\par\par W\dn3\fs15 el,y\up0\fs18  = " & Math.Round(Wy * 1000, 0) & " mm³"
                value += "\par W\dn3\fs15 pl,y\up0\fs18  = " & Math.Round(Wply * 1000, 0) & " mm³"
                value += "\par I\dn3\fs15 z\up0\fs18  = " & Math.Round(Inz * 10 ^ 4, 0) & " mm\fs12\up5 4\fs18\dn0"
                ' The torsion and warping constants are printed only when Navigation.isProfileI is
                ' True.
                If Navigation.isProfileI Then '*** VALUE ADDED ***
                    value += "\par I\dn3\fs15 t\up0\fs18  = " & Math.Round(It * 10 ^ 4, 0) & " mm\fs12\up5 4\fs18\dn0"
                    value += "\par I\dn3\fs15 w\up0\fs18  = " & Math.Round(Iw * 10 ^ 6, 0) & " mm\fs12\up5 6\fs18\dn0"
                End If

            ElseIf curve = opção4b OrElse curve = opção4c Then 'ajustada Aluminium
                value += "\par\par W\dn3\fs15 el,y\up0\fs18  = " & Math.Round(Wy * 1000, 0) & " mm³"
                value += "\par W\dn3\fs15 pl,y\up0\fs18  = " & Math.Round(Wply * 1000, 0) & " mm³"
            ElseIf curve = opção6 Then 'elástica
                value += "\par\par i\dn3\fs15 y\up0\fs18  = " & Math.Round(iy * 10, 1) & " mm"
                value += "\par i\dn3\fs15 z\up0\fs18  = " & Math.Round(iz * 10, 1) & " mm"
                value += "\par W\dn3\fs15 el,y\up0\fs18  = " & Math.Round(Wy * 1000, 0) & " mm³"
                value += "\par W\dn3\fs15 pl,y\up0\fs18  = " & Math.Round(Wply * 1000, 0) & " mm³"
                value += "\par I\dn3\fs15 y\up0\fs18  = " & Math.Round(Iny * 10 ^ 4, 0) & " mm\fs12\up5 4\fs18\dn0"
                value += "\par W\dn3\fs15 el,z\up0\fs18  = " & Math.Round(Wz * 1000, 0) & " mm³"
                value += "\par W\dn3\fs15 pl,z\up0\fs18  = " & Math.Round(Wplz * 1000, 0) & " mm³"
                value += "\par I\dn3\fs15 z\up0\fs18  = " & Math.Round(Inz * 10 ^ 4, 0) & " mm\fs12\up5 4\fs18\dn0"
                If Navigation.isProfileI Then '*** VALUE ADDED ***
                    value += "\par I\dn3\fs15 t\up0\fs18  = " & Math.Round(It * 10 ^ 4, 0) & " mm\fs12\up5 4\fs18\dn0"
                    value += "\par I\dn3\fs15 w\up0\fs18  = " & Math.Round(Iw * 10 ^ 6, 0) & " mm\fs12\up5 6\fs18\dn0"
                End If

            ElseIf curve = opção10 Then
                value += "\par\par W\dn3\fs15 el,y\up0\fs18  = " & Math.Round(Wy * 1000, 0) & " mm³"
                value += "\par W\dn3\fs15 pl,y\up0\fs18  = " & Math.Round(Wply * 1000, 0) & " mm³"
                value += "\par W\dn3\fs15 el,z\up0\fs18  = " & Math.Round(Wz * 1000, 0) & " mm³"
                value += "\par W\dn3\fs15 pl,z\up0\fs18  = " & Math.Round(Wplz * 1000, 0) & " mm³"
            End If
            ' strAlu holds the product form for stainless steel and the "Carbon steel, " prefix
            ' for carbon steel. It stays empty if ActualTipoAco matches none of the listed cases,
            ' or if the language is neither "pt" nor "en".
            Dim strAlu As String = ""
            If My.Settings.UserLanguagePreference = "pt" Then value += "\par\par {\b\ul AÇO}"
            If My.Settings.UserLanguagePreference = "en" Then value += "\par\par {\b\ul STEEL}"

            If ActualTipoAco <> enumTiposAco.Carbono Then
                Select Case ActualTipoAco
                    Case enumTiposAco.InoxidavelCold
                        strAlu = "Cold rolled strip"
                    Case enumTiposAco.InoxidavelHot1
                        strAlu = "Hot rolled strip"
                    Case enumTiposAco.InoxidavelHot2
                        strAlu = "Hot rolled plate"
                    Case enumTiposAco.BarsRodsSections
                        strAlu = "Bars, rods and sections"
                End Select
                ' Hollow shapes (CHS, RHS, SHS, or Other with RadioButton3 or RadioButton2) use
                ' offset 18 and all other shapes use 16. tipo_aço therefore indexes one of two
                ' runs of five stainless grades.
                If perfil = "CHS" Or perfil = "RHS" Or perfil = "SHS" Or perfil = strOutro And DefPerfil.RadioButton3.Checked Or perfil = strOutro And DefPerfil.RadioButton2.Checked Then
                    i = 18
                Else
                    i = 16
                End If
                If Not Navigation.HasThermalOnly Then '*** Conforme com ajustes preparação Thermal Only

                    ' The grade is tipo_aço minus the offset. A hollow section with tipo_aço = 20
                    ' gives 20 − 18 = 2, which is Grade 1.4571. Values outside the five cases
                    ' print no grade line, yet the Young modulus still follows. This text is in
                    ' English whatever the language setting.
                    Select Case tipo_aço
                        Case 0 + i
                            value += "\par\par Stainless Steel " & strAlu & ", Grade 1.4301 (" & fy20 & " MPa)"
                        Case 1 + i
                            value += "\par\par Stainless Steel " & strAlu & ", Grade 1.4401 / 1.4404 (" & fy20 & " MPa)"
                        Case 2 + i
                            value += "\par\par Stainless Steel " & strAlu & ", Grade 1.4571 (" & fy20 & " MPa)"
                        Case 3 + i
                            value += "\par\par Stainless Steel " & strAlu & ", Grade 1.4003 (" & fy20 & " MPa)"
                        Case 4 + i
                            value += "\par\par Stainless Steel " & strAlu & ", Grade 1.4462 (" & fy20 & " MPa)"
                    End Select
                    value += "\par\par Young modulus: " & _E_ & " GPa"
                Else '*** else condição Thermal Only
                    ' In thermal-only mode only the material family is printed, with no grade or
                    ' modulus.
                    value += "\par\par Stainless Steel"
                End If
            Else
                If Navigation.HasThermalOnly Then '*** Conforme com ajustes preparação Thermal Only
                    ' As for stainless steel, thermal-only mode prints just the family name, in
                    ' English only.
                    value += "\par\par Carbon Steel"
                Else
                    If My.Settings.UserLanguagePreference = "pt" Then strAlu = "Aço carbono, "
                    If My.Settings.UserLanguagePreference = "en" Then strAlu = "Carbon steel, "
                    ' This is the same hollow-shape test as for stainless steel. Hollow sections
                    ' list EN 10210-1 grades (0 to 6) and EN 10219-1 grades (7 to 16); other
                    ' shapes use a separate list from 0 to 14.
                    If perfil = "CHS" Or perfil = "RHS" Or perfil = "SHS" Or perfil = strOutro And DefPerfil.RadioButton3.Checked Or perfil = strOutro And DefPerfil.RadioButton2.Checked Then
                        Select Case tipo_aço
                            Case 0
                                value += "\par\par " & strAlu & "S235 H (EN 10210-1)"
                            Case 1
                                value += "\par\par " & strAlu & "S275 H (EN 10210-1)"
                            Case 2
                                value += "\par\par " & strAlu & "S355 H (EN 10210-1)"
                            Case 3
                                value += "\par\par " & strAlu & "S275 NH/NLH (EN 10210-1)"
                            Case 4
                                value += "\par\par " & strAlu & "S355 NH/NLH (EN 10210-1)"
                            Case 5
                                value += "\par\par " & strAlu & "S420 NH/NLH (EN 10210-1)"
                            Case 6
                                value += "\par\par " & strAlu & "S460 NH/NLH (EN 10210-1)"
                            Case 7
                                value += "\par\par " & strAlu & "S235 H (EN 10219-1)"
                            Case 8
                                value += "\par\par " & strAlu & "S275 H (EN 10219-1)"
                            Case 9
                                value += "\par\par " & strAlu & "S355 H (EN 10219-1)"
                            Case 10
                                value += "\par\par " & strAlu & "S275 NH/NLH (EN 10219-1)"
                            Case 11
                                value += "\par\par " & strAlu & "S355 NH/NLH (EN 10219-1)"
                            Case 12
                                value += "\par\par " & strAlu & "S460 NH/NLH (EN 10219-1)"
                            Case 13
                                value += "\par\par " & strAlu & "S275 MH/MLH (EN 10219-1)"
                            Case 14
                                value += "\par\par " & strAlu & "S355 MH/MLH (EN 10219-1)"
                            Case 15
                                value += "\par\par " & strAlu & "S420 MH/MLH (EN 10219-1)"
                            Case 16
                                value += "\par\par " & strAlu & "S460 MH/MLH (EN 10219-1)"
                            ' Any index past the list is shown as a user-defined steel together
                            ' with its yield strength fy20.
                            Case Else
                                If My.Settings.UserLanguagePreference = "pt" Then value += "\par\par " & strAlu & "Outro (" & fy20 & " MPa)"
                                If My.Settings.UserLanguagePreference = "en" Then value += "\par\par " & strAlu & "Other (" & fy20 & " MPa)"
                        End Select
                    Else
                        Select Case tipo_aço
                            Case 0
                                value += "\par\par " & strAlu & "S235"
                            Case 1
                                value += "\par\par " & strAlu & "S275"
                            Case 2
                                value += "\par\par " & strAlu & "S355"
                            Case 3
                                value += "\par\par " & strAlu & "S450"
                            Case 4
                                value += "\par\par " & strAlu & "S275 N/NL"
                            Case 5
                                value += "\par\par " & strAlu & "S355 N/NL"
                            Case 6
                                value += "\par\par " & strAlu & "S420 N/NL"
                            Case 7
                                value += "\par\par " & strAlu & "S460 N/NL"
                            Case 8
                                value += "\par\par " & strAlu & "S275 M/ML"
                            Case 9
                                value += "\par\par " & strAlu & "S355 M/ML"
                            Case 10
                                value += "\par\par " & strAlu & "S420 M/ML"
                            Case 11
                                value += "\par\par " & strAlu & "S460 M/ML"
                            Case 12
                                value += "\par\par " & strAlu & "S235 W"
                            Case 13
                                value += "\par\par " & strAlu & "S355 W"
                            Case 14
                                value += "\par\par " & strAlu & "S460 Q/QL/QL1"
                            Case Else
                                If My.Settings.UserLanguagePreference = "pt" Then value += "\par\par " & strAlu & "Outro (" & fy20 & " MPa)"
                                If My.Settings.UserLanguagePreference = "en" Then value += "\par\par " & strAlu & "Other (" & fy20 & " MPa)"
                        End Select
                    End If
                    ' _E_ is printed as stored, without rounding, and labelled in GPa.
                    value += "\par\par Young modulus: " & _E_ & " GPa"
                End If
            End If
        End If
    End Sub

End Module
