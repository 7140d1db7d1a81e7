' Wires the settings form's controls so that choosing a sheet format, a labels-per-sheet layout or
' a roll, and editing sizes and offsets, keeps the display consistent and marks settings as
' pending by enabling ButtonAppliquerReglages. Choosing a format (A4, A5, US Letter or roll) shows
' that format's group box, hides the others and lines the shown one up with GroupBoxEntete. The
' layout and format buttons show their checked state in bold. Each offset or spacing track bar and
' its numeric box copy their value to each other, so either one can be edited. The inch/cm switch
' converts the page size in place, swaps the unit labels and moves the bounds of both the page and
' label sizes, and choosing the roll may shrink the label size through ReduireEtiquette, which
' reads the shared Form1.INCHES flag that the switch sets.
Partial Public Class Reglages
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' CheckedChanged is raised when this layout is picked and also when another button in its
    ''' group takes the check, so the Else branch restores the regular style. New Font(prototype,
    ''' style) keeps the family and size and changes only the style. Any change enables Apply. The
    ''' layout handlers below follow the same pattern.
    ''' </summary>
    Private Sub RdButton_2x6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdButton_2x6_A4.CheckedChanged
        Me.ButtonAppliquerReglages.Enabled = True

        If Me.RdButton_2x6_A4.Checked Then
            Me.RdButton_2x6_A4.Font = New System.Drawing.Font(Me.RdButton_2x6_A4.Font, FontStyle.Bold)
        Else
            Me.RdButton_2x6_A4.Font = New System.Drawing.Font(Me.RdButton_2x6_A4.Font, FontStyle.Regular)
        End If
    End Sub

    Private Sub RdButton_2x7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdButton_2x7_A4.CheckedChanged
        Me.ButtonAppliquerReglages.Enabled = True
        If Me.RdButton_2x7_A4.Checked Then
            Me.RdButton_2x7_A4.Font = New System.Drawing.Font(Me.RdButton_2x7_A4.Font, FontStyle.Bold)
        Else
            Me.RdButton_2x7_A4.Font = New System.Drawing.Font(Me.RdButton_2x7_A4.Font, FontStyle.Regular)
        End If
    End Sub

    Private Sub RdButton_3x7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdButton_3x7_A4.CheckedChanged
        Me.ButtonAppliquerReglages.Enabled = True
        If Me.RdButton_3x7_A4.Checked Then
            Me.RdButton_3x7_A4.Font = New System.Drawing.Font(Me.RdButton_3x7_A4.Font, FontStyle.Bold)
        Else
            Me.RdButton_3x7_A4.Font = New System.Drawing.Font(Me.RdButton_3x7_A4.Font, FontStyle.Regular)
        End If
        Me.ButtonAppliquerReglages.Enabled = True
    End Sub

    Private Sub RdButton_3x8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdButton_3x8_A4.CheckedChanged
        Me.ButtonAppliquerReglages.Enabled = True
        If Me.RdButton_3x8_A4.Checked Then
            Me.RdButton_3x8_A4.Font = New System.Drawing.Font(Me.RdButton_3x8_A4.Font, FontStyle.Bold)
        Else
            Me.RdButton_3x8_A4.Font = New System.Drawing.Font(Me.RdButton_3x8_A4.Font, FontStyle.Regular)
        End If
    End Sub

    Private Sub RdButton_4x9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdButton_4x9_A4.CheckedChanged
        Me.ButtonAppliquerReglages.Enabled = True
        If Me.RdButton_4x9_A4.Checked Then
            Me.RdButton_4x9_A4.Font = New System.Drawing.Font(Me.RdButton_4x9_A4.Font, FontStyle.Bold)
        Else
            Me.RdButton_4x9_A4.Font = New System.Drawing.Font(Me.RdButton_4x9_A4.Font, FontStyle.Regular)
        End If
    End Sub

    Private Sub RdButton_5x13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdButton_5x13_A4.CheckedChanged
        Me.ButtonAppliquerReglages.Enabled = True
        If Me.RdButton_5x13_A4.Checked Then
            Me.RdButton_5x13_A4.Font = New System.Drawing.Font(Me.RdButton_5x13_A4.Font, FontStyle.Bold)
        Else
            Me.RdButton_5x13_A4.Font = New System.Drawing.Font(Me.RdButton_5x13_A4.Font, FontStyle.Regular)
        End If
    End Sub

    Private Sub RdButton_3x4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdButton_3x4_A5.CheckedChanged
        Me.ButtonAppliquerReglages.Enabled = True
        If Me.RdButton_3x4_A5.Checked Then
            Me.RdButton_3x4_A5.Font = New System.Drawing.Font(Me.RdButton_3x4_A5.Font, FontStyle.Bold)
        Else
            Me.RdButton_3x4_A5.Font = New System.Drawing.Font(Me.RdButton_3x4_A5.Font, FontStyle.Regular)
        End If
    End Sub

    Private Sub RdButton_3x9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdButton_3x9_A4.CheckedChanged
        Me.ButtonAppliquerReglages.Enabled = True
        If Me.RdButton_3x9_A4.Checked Then
            Me.RdButton_3x9_A4.Font = New System.Drawing.Font(Me.RdButton_3x9_A4.Font, FontStyle.Bold)
        Else
            Me.RdButton_3x9_A4.Font = New System.Drawing.Font(Me.RdButton_3x9_A4.Font, FontStyle.Regular)
        End If
    End Sub

    Private Sub RdButton_5x10_US_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdButton_5x10_US.CheckedChanged
        Me.ButtonAppliquerReglages.Enabled = True
        If Me.RdButton_5x10_US.Checked Then
            Me.RdButton_5x10_US.Font = New System.Drawing.Font(Me.RdButton_5x10_US.Font, FontStyle.Bold)
        Else
            Me.RdButton_5x10_US.Font = New System.Drawing.Font(Me.RdButton_5x10_US.Font, FontStyle.Regular)
        End If
    End Sub

    Private Sub RdButton_3x10_US_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdButton_3x10_US.CheckedChanged
        Me.ButtonAppliquerReglages.Enabled = True
        If Me.RdButton_3x10_US.Checked Then
            Me.RdButton_3x10_US.Font = New System.Drawing.Font(Me.RdButton_3x10_US.Font, FontStyle.Bold)
        Else
            Me.RdButton_3x10_US.Font = New System.Drawing.Font(Me.RdButton_3x10_US.Font, FontStyle.Regular)
        End If
    End Sub

    ''' <summary>
    ''' Opens the OptionsPlanches page inside the compiled help file as a topic, not the help index
    ''' or contents.
    ''' </summary>
    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Call Help.ShowHelp(Me, "BarcodeExpressHelp.chm", HelpNavigator.Topic, "html/OptionsPlanches.htm")
    End Sub

    ''' <summary>
    ''' Shows the six offset and spacing values one message box at a time, in the order listed, each
    ''' box waiting to be dismissed before the next appears.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("NumericCoefCadreY.Value :" & Me.NumericCoefCadreY.Value)
        MsgBox("TrackBarDecalVertical.Value :" & Me.TrackBarDecalVertical.Value)
        MsgBox("TrackBarDecalHorizontal.Value:" & Me.TrackBarDecalHorizontal.Value)
        MsgBox("TrackBarEspaceVertical.Value :" & Me.TrackBarEspaceVertical.Value)
        MsgBox("TrackBarEspaceTitre.Value :" & Me.TrackBarEspaceTitre.Value)
        MsgBox("TrackBarComment.Value :" & Me.TrackBarComment.Value)
    End Sub

    ''' <summary>
    ''' Copies the slider position into the numeric box, and that box's handler copies it back.
    ''' Neither control raises ValueChanged when assigned its current value, so the exchange ends
    ''' after one round. Both controls must share the same Minimum and Maximum, because assigning an
    ''' out-of-range Value throws ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub TrackBarDecalVertical_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarDecalVertical.ValueChanged
        Me.NumericDecalVertical.Value = Me.TrackBarDecalVertical.Value
    End Sub

    Private Sub NumericDecalVertical_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericDecalVertical.ValueChanged
        ' TrackBar.Value is an Integer, so the Decimal is converted with VB rounding (to nearest,
        ' ties to even). If this box holds a fraction such as 2.5, the slider becomes 2, and the
        ' slider's handler then writes 2 back into this box.
        Me.TrackBarDecalVertical.Value = Me.NumericDecalVertical.Value
    End Sub

    ''' <summary>
    ''' Same two-way pairing and rounding as the vertical offset pair, for the horizontal offset.
    ''' </summary>
    Private Sub NumericDecalHorizontal_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericDecalHorizontal.ValueChanged
        Me.TrackBarDecalHorizontal.Value = Me.NumericDecalHorizontal.Value
    End Sub

    Private Sub TrackBarDecalHorizontal_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarDecalHorizontal.ValueChanged
        Me.NumericDecalHorizontal.Value = Me.TrackBarDecalHorizontal.Value
    End Sub

    ''' <summary>
    ''' Same pairing for the vertical spacing.
    ''' </summary>
    Private Sub TrackBarEspaceVertical_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarEspaceVertical.ValueChanged
        Me.NumericEspaceVertical.Value = Me.TrackBarEspaceVertical.Value
    End Sub

    Private Sub NumericEspaceVertical_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericEspaceVertical.ValueChanged
        Me.TrackBarEspaceVertical.Value = Me.NumericEspaceVertical.Value
    End Sub

    ''' <summary>
    ''' Same pairing for the title spacing.
    ''' </summary>
    Private Sub NumericEspaceTitre_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericEspaceTitre.ValueChanged
        Me.TrackBarEspaceTitre.Value = Me.NumericEspaceTitre.Value
    End Sub

    Private Sub TrackBarEspaceTitre_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarEspaceTitre.ValueChanged
        Me.NumericEspaceTitre.Value = Me.TrackBarEspaceTitre.Value
    End Sub

    ''' <summary>
    ''' Same pairing for the comment value.
    ''' </summary>
    Private Sub NumericComment_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericComment.ValueChanged
        Me.TrackBarComment.Value = Me.NumericComment.Value
    End Sub

    Private Sub TrackBarComment_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarComment.ValueChanged
        Me.NumericComment.Value = Me.TrackBarComment.Value
    End Sub

    ''' <summary>
    ''' Unlike the sheet formats, the roll enables Apply without checking any layout button, and it
    ''' shows GroupBox_Rol in the header group's column instead of a layout group.
    ''' </summary>
    Private Sub RadioButton_Rouleau_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdButton_Rouleau.CheckedChanged
        Me.ButtonAppliquerReglages.Enabled = True

        If Me.RdButton_Rouleau.Checked Then
            Me.RdButton_Rouleau.Font = New System.Drawing.Font(Me.RdButton_Rouleau.Font, FontStyle.Bold)
        Else
            Me.RdButton_Rouleau.Font = New System.Drawing.Font(Me.RdButton_Rouleau.Font, FontStyle.Regular)
        End If


        If Me.RdButton_Rouleau.Checked Then
            Me.GroupBoxA4.Visible = False
            Me.GroupBoxA5.Visible = False
            Me.GroupBoxUS_Letter.Visible = False
            Me.GroupBox_Rol.Visible = True
            Me.GroupBox_Rol.Width = Me.GroupBoxEntete.Width
            Me.GroupBox_Rol.Left = Me.GroupBoxEntete.Left
            ' Runs only when the roll becomes checked, after its group is shown. Any size it sets
            ' raises the label-size ValueChanged handlers, which also enable Apply.
            Call ReduireEtiquette()
        End If
    End Sub

    ''' <summary>
    ''' Reads Form1.INCHES to know which unit ListHauteurPage and the label boxes are in, so it
    ''' depends on RbInches_CheckedChanged having set that flag. The threshold and the fallback size
    ''' are the same physical lengths in both branches: 10 cm / 2.54 ≈ 3.937 in, 7.5 cm / 2.54 ≈
    ''' 2.9528 in and 3 cm / 2.54 ≈ 1.1811 in. At or under the threshold the label size is left as
    ''' is, and only the unit captions are rewritten.
    ''' </summary>
    Private Sub ReduireEtiquette()
        'si laerol sup a 10cm (3,93 inches), on reduit automatiquement lalarge et hauteur etiquette maximum
        If Not (Form1.INCHES) Then
            If Me.ListHauteurPage.Value > 10 Then
                ' Assigning a value outside a box's current Minimum..Maximum throws, so these
                ' sizes rely on the bounds that RbInches_CheckedChanged copied from the page
                ' lists.
                Me.NumericLargeurEtiquette.Value = 7.5
                Me.NumericHauteurEtiquette.Value = 3
            End If
            Me.Label25.Text = "Width (cm)"
            Me.Label26.Text = "Height (cm)"
        Else
            If Me.ListHauteurPage.Value > 3.937007874015748 Then
                Me.NumericLargeurEtiquette.Value = 2.95275590551181D
                Me.NumericHauteurEtiquette.Value = 1.18110236220472D
            End If
            Me.Label25.Text = "Width (Inch)"
            Me.Label26.Text = "Height (Inch)"
        End If
    End Sub

    ''' <summary>
    ''' Converts the page size in place rather than resetting it, and does nothing while DEMARRAGE
    ''' is set. The handler listens only to RbInches, but CheckedChanged also fires when RbInches
    ''' loses its check to RBcm, so the Else branch covers the conversion back to centimetres.
    ''' </summary>
    Private Sub RbInches_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbInches.CheckedChanged
        If DEMARRAGE Then Exit Sub
        Dim LARGEURPAGE, HAUTEURPAGE As Decimal


        If Me.RbInches.Checked = True Then
            Form1.INCHES = True
            Me.Label10.Text = "Width (Inch)"
            Me.Label9.Text = "Height (Inch)"
            Me.Label25.Text = "Width (Inch)"
            Me.Label26.Text = "Height (Inch)"

            ' The minimum is lowered before the values are divided so the converted values fit.
            ' For example, 0.5 cm / 2.54 ≈ 0.19685 in, which is below the old 0.5 minimum and
            ' would throw ArgumentOutOfRangeException on assignment.
            Me.ListLargeurPage.Minimum = 0.196850393700787D
            Me.ListHauteurPage.Minimum = 0.196850393700787D

            LARGEURPAGE = Me.ListLargeurPage.Value / 2.54
            HAUTEURPAGE = Me.ListHauteurPage.Value / 2.54

            ' Floors the converted value at the inch minimum so that rounding in the division
            ' cannot leave it just under the new Minimum.
            If CType(LARGEURPAGE, Double) < 0.19685039370078738 Then LARGEURPAGE = 0.196850393700787D
            If CType(HAUTEURPAGE, Double) < 0.19685039370078738 Then HAUTEURPAGE = 0.196850393700787D

            Me.ListLargeurPage.Value = LARGEURPAGE
            Me.ListHauteurPage.Value = HAUTEURPAGE

            ' The maximum is lowered only after the values are in inches. Since 800 cm / 2.54 ≈
            ' 314.96 in, every converted value already lies under it. Lowering it first would
            ' clamp a centimetre value such as 500 down to 314.96 before the division.
            Me.ListLargeurPage.Maximum = 314.96062992126D
            Me.ListHauteurPage.Maximum = 314.96062992126D

        Else

            Form1.INCHES = False
            Me.Label10.Text = "Width (cm)"
            Me.Label9.Text = "Height (cm)"
            Me.Label25.Text = "Width (cm)"
            Me.Label26.Text = "Height (cm)"

            ' Mirror order: the maximum is raised to 800 before multiplying so the centimetre
            ' values fit. For example, a 200 in page becomes 508 cm, which is above the old 314.96
            ' maximum.
            Me.ListLargeurPage.Maximum = 800
            Me.ListHauteurPage.Maximum = 800

            LARGEURPAGE = Me.ListLargeurPage.Value * 2.54
            HAUTEURPAGE = Me.ListHauteurPage.Value * 2.54

            ' Caps the product at 800 so that rounding in the multiplication cannot push it past
            ' the new Maximum.
            If LARGEURPAGE > 800 Then LARGEURPAGE = 800
            If HAUTEURPAGE > 800 Then HAUTEURPAGE = 800

            Me.ListLargeurPage.Value = LARGEURPAGE
            Me.ListHauteurPage.Value = HAUTEURPAGE

            ' The minimum is raised to 0.5 only after conversion. The smallest inch value, 0.19685
            ' × 2.54, lands at about 0.5, and raising Minimum clamps any value still below it.
            Me.ListLargeurPage.Minimum = 0.5
            Me.ListHauteurPage.Minimum = 0.5

            ' An A4 page round-tripped through inches comes back as 8.27 × 2.54 = 21.0058 and
            ' 11.69 × 2.54 = 29.6926, and this step restores the exact 21 × 29.7 cm. Any other
            ' pair is left as computed.
            If CType(Me.ListLargeurPage.Value, Double) = 21.0058 And CType(Me.ListHauteurPage.Value, Double) = 29.6926 Then
                Me.ListLargeurPage.Value = 21
                Me.ListHauteurPage.Value = 29.7
            End If

        End If

        ' The label-size boxes get the same bounds as the page lists, but their values are only
        ' bounded here, not converted. NumericUpDown clamps a current value that lies outside the
        ' new Minimum..Maximum.
        Me.NumericLargeurEtiquette.Minimum = Me.ListLargeurPage.Minimum
        Me.NumericHauteurEtiquette.Minimum = Me.ListHauteurPage.Minimum
        Me.NumericLargeurEtiquette.Maximum = Me.ListLargeurPage.Maximum
        Me.NumericHauteurEtiquette.Maximum = Me.ListHauteurPage.Maximum

    End Sub

    Private Sub RBcm_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBcm.CheckedChanged
    End Sub

    Private Sub TabPlanches_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPlanches.Click

    End Sub


    ''' <summary>
    ''' Recomputes the Apply state from the A4 layout buttons: Apply is enabled only if one of them
    ''' is already checked, so choosing A4 alone does not offer Apply. This handler also runs when
    ''' A4 loses its check, and then only the Apply recomputation and the font reset take effect.
    ''' </summary>
    Private Sub RadioButtonA4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonA4.CheckedChanged
        If Me.RdButton_2x6_A4.Checked = True Or Me.RdButton_2x7_A4.Checked = True Or
            Me.RdButton_3x7_A4.Checked = True Or Me.RdButton_3x8_A4.Checked = True Or
            Me.RdButton_3x9_A4.Checked = True Or Me.RdButton_4x9_A4.Checked = True Or
            Me.RdButton_5x13_A4.Checked = True Then
            Me.ButtonAppliquerReglages.Enabled = True
        Else
            Me.ButtonAppliquerReglages.Enabled = False
        End If

        If Me.RadioButtonA4.Checked = True Then
            Me.RadioButtonA4.Font = New System.Drawing.Font(Me.RadioButtonA4.Font, FontStyle.Bold)
        Else
            Me.RadioButtonA4.Font = New System.Drawing.Font(Me.RadioButtonA4.Font, FontStyle.Regular)
        End If

        ' Only one format group is visible at a time. The A4 group is resized and moved to the
        ' header group's width and left edge, so every format's group occupies the same spot.
        If Me.RadioButtonA4.Checked Then
            Me.GroupBoxA4.Visible = True
            Me.GroupBoxA5.Visible = False
            Me.GroupBoxUS_Letter.Visible = False
            Me.GroupBox_Rol.Visible = False
            Me.GroupBoxA4.Width = Me.GroupBoxEntete.Width
            Me.GroupBoxA4.Left = Me.GroupBoxEntete.Left
        End If
    End Sub

    ''' <summary>
    ''' A5 has a single layout button, so Apply simply follows whether RdButton_3x4_A5 is checked.
    ''' The rest matches the A4 handler.
    ''' </summary>
    Private Sub RadioButtonA5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonA5.CheckedChanged
        If Me.RdButton_3x4_A5.Checked = True Then
            Me.ButtonAppliquerReglages.Enabled = True
        Else
            Me.ButtonAppliquerReglages.Enabled = False
        End If
        If Me.RadioButtonA5.Checked = True Then
            Me.RadioButtonA5.Font = New System.Drawing.Font(Me.RadioButtonA5.Font, FontStyle.Bold)
        Else
            Me.RadioButtonA5.Font = New System.Drawing.Font(Me.RadioButtonA5.Font, FontStyle.Regular)
        End If
        If Me.RadioButtonA5.Checked Then
            Me.GroupBoxA4.Visible = False
            Me.GroupBoxA5.Visible = True
            Me.GroupBoxUS_Letter.Visible = False
            Me.GroupBox_Rol.Visible = False
            Me.GroupBoxA5.Width = Me.GroupBoxEntete.Width
            Me.GroupBoxA5.Left = Me.GroupBoxEntete.Left
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for US Letter, where any of its four layout buttons being checked decides the
    ''' Apply state.
    ''' </summary>
    Private Sub RadioButtonUS_Letter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonUS_Letter.CheckedChanged
        If Me.RdButton_5x10_US.Checked = True Or Me.RdButton_3x10_US.Checked = True Or
            Me.RdButton_4x8_US.Checked = True Or Me.RdButton_2x5_US.Checked = True Then
            Me.ButtonAppliquerReglages.Enabled = True
        Else
            Me.ButtonAppliquerReglages.Enabled = False
        End If
        If Me.RadioButtonUS_Letter.Checked = True Then
            Me.RadioButtonUS_Letter.Font = New System.Drawing.Font(Me.RadioButtonUS_Letter.Font, FontStyle.Bold)
        Else
            Me.RadioButtonUS_Letter.Font = New System.Drawing.Font(Me.RadioButtonUS_Letter.Font, FontStyle.Regular)
        End If
        If Me.RadioButtonUS_Letter.Checked Then
            Me.GroupBoxA4.Visible = False
            Me.GroupBoxA5.Visible = False
            Me.GroupBoxUS_Letter.Visible = True
            Me.GroupBox_Rol.Visible = False
            Me.GroupBoxUS_Letter.Width = Me.GroupBoxEntete.Width
            Me.GroupBoxUS_Letter.Left = Me.GroupBoxEntete.Left
        End If
    End Sub

    ''' <summary>
    ''' Same bold-when-checked styling and Apply enabling as the A4 layout buttons, for the US
    ''' Letter layouts.
    ''' </summary>
    Private Sub RdButton_4x8_US_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdButton_4x8_US.CheckedChanged
        Me.ButtonAppliquerReglages.Enabled = True
        If Me.RdButton_4x8_US.Checked = True Then
            Me.RdButton_4x8_US.Font = New System.Drawing.Font(Me.RdButton_4x8_US.Font, FontStyle.Bold)
        Else
            Me.RdButton_4x8_US.Font = New System.Drawing.Font(Me.RdButton_4x8_US.Font, FontStyle.Regular)
        End If
    End Sub

    Private Sub RdButton_2x5_US_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdButton_2x5_US.CheckedChanged
        Me.ButtonAppliquerReglages.Enabled = True
        If Me.RdButton_2x5_US.Checked = True Then
            Me.RdButton_2x5_US.Font = New System.Drawing.Font(Me.RdButton_2x5_US.Font, FontStyle.Bold)
        Else
            Me.RdButton_2x5_US.Font = New System.Drawing.Font(Me.RdButton_2x5_US.Font, FontStyle.Regular)
        End If
    End Sub


    ''' <summary>
    ''' Any change to the label width marks the settings as pending. This includes values set by
    ''' ReduireEtiquette and values clamped when RbInches_CheckedChanged moves the bounds, since
    ''' both raise ValueChanged.
    ''' </summary>
    Private Sub NumericLargeurEtiquette_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericLargeurEtiquette.ValueChanged
        Me.ButtonAppliquerReglages.Enabled = True
    End Sub

    Private Sub NumericHauteurEtiquette_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericHauteurEtiquette.ValueChanged
        Me.ButtonAppliquerReglages.Enabled = True
    End Sub

    ''' <summary>
    ''' A change in the roll's label count likewise enables Apply.
    ''' </summary>
    Private Sub NbEtiquettesRouleau_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NbEtiquettesRouleau.ValueChanged
        Me.ButtonAppliquerReglages.Enabled = True
    End Sub
End Class
