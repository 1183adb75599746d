' Copies the type selection of the first parameter's combo box, cmb_type_0, onto the combo boxes
' cmb_type_1 through cmb_type_31 on the form. Only the combo boxes that are currently visible are
' changed, so hidden ones keep whatever index they already had. The blocks run in ascending order,
' and cmb_type_0 itself is never modified.
Imports System.IO.Ports
Partial Public Class terminale_comunicazione
    Inherits System.Windows.Forms.Form

    '--------------------------------------------------------
    ' Copia del tipo di variabile del p1 per tutti i parametri
    '--------------------------------------------------------
    Public Sub copia_tip_in()
        ' Visible reads false when the combo box or any of its parent containers is hidden, so
        ' parameters that are not shown on screen are skipped rather than overwritten.
        If cmb_type_1.Visible Then
            ' The index is copied, not the text, so each target list must hold its items in the
            ' same order and have at least as many items as cmb_type_0's selection needs. An index
            ' beyond a target's item count throws ArgumentOutOfRangeException, and an index of -1
            ' clears the target's selection. A changed index raises that combo box's
            ' SelectedIndexChanged event.
            cmb_type_1.SelectedIndex = cmb_type_0.SelectedIndex
        End If

        If cmb_type_2.Visible Then
            cmb_type_2.SelectedIndex = cmb_type_0.SelectedIndex
        End If

        If cmb_type_3.Visible Then
            cmb_type_3.SelectedIndex = cmb_type_0.SelectedIndex
        End If

        If cmb_type_4.Visible Then
            cmb_type_4.SelectedIndex = cmb_type_0.SelectedIndex
        End If

        If cmb_type_5.Visible Then
            cmb_type_5.SelectedIndex = cmb_type_0.SelectedIndex
        End If

        If cmb_type_6.Visible Then
            cmb_type_6.SelectedIndex = cmb_type_0.SelectedIndex
        End If

        If cmb_type_7.Visible Then
            cmb_type_7.SelectedIndex = cmb_type_0.SelectedIndex
        End If

        If cmb_type_8.Visible Then
            cmb_type_8.SelectedIndex = cmb_type_0.SelectedIndex
        End If

        If cmb_type_9.Visible Then
            cmb_type_9.SelectedIndex = cmb_type_0.SelectedIndex
        End If

        If cmb_type_10.Visible Then
            cmb_type_10.SelectedIndex = cmb_type_0.SelectedIndex
        End If

        If cmb_type_11.Visible Then
            cmb_type_11.SelectedIndex = cmb_type_0.SelectedIndex
        End If

        If cmb_type_12.Visible Then
            cmb_type_12.SelectedIndex = cmb_type_0.SelectedIndex
        End If

        If cmb_type_13.Visible Then
            cmb_type_13.SelectedIndex = cmb_type_0.SelectedIndex
        End If

        If cmb_type_14.Visible Then
            cmb_type_14.SelectedIndex = cmb_type_0.SelectedIndex
        End If

        If cmb_type_15.Visible Then
            cmb_type_15.SelectedIndex = cmb_type_0.SelectedIndex
        End If

        If cmb_type_16.Visible Then
            cmb_type_16.SelectedIndex = cmb_type_0.SelectedIndex
        End If

        If cmb_type_17.Visible Then
            cmb_type_17.SelectedIndex = cmb_type_0.SelectedIndex
        End If

        If cmb_type_18.Visible Then
            cmb_type_18.SelectedIndex = cmb_type_0.SelectedIndex
        End If

        If cmb_type_19.Visible Then
            cmb_type_19.SelectedIndex = cmb_type_0.SelectedIndex
        End If

        If cmb_type_20.Visible Then
            cmb_type_20.SelectedIndex = cmb_type_0.SelectedIndex
        End If

        If cmb_type_21.Visible Then
            cmb_type_21.SelectedIndex = cmb_type_0.SelectedIndex
        End If

        If cmb_type_22.Visible Then
            cmb_type_22.SelectedIndex = cmb_type_0.SelectedIndex
        End If

        If cmb_type_23.Visible Then
            cmb_type_23.SelectedIndex = cmb_type_0.SelectedIndex
        End If

        If cmb_type_24.Visible Then
            cmb_type_24.SelectedIndex = cmb_type_0.SelectedIndex
        End If

        If cmb_type_25.Visible Then
            cmb_type_25.SelectedIndex = cmb_type_0.SelectedIndex
        End If


        ' Each block is independent, so whether one combo box is hidden has no effect on whether
        ' later ones are updated.
        If cmb_type_26.Visible Then
            cmb_type_26.SelectedIndex = cmb_type_0.SelectedIndex
        End If

        If cmb_type_27.Visible Then
            cmb_type_27.SelectedIndex = cmb_type_0.SelectedIndex
        End If

        If cmb_type_28.Visible Then
            cmb_type_28.SelectedIndex = cmb_type_0.SelectedIndex
        End If

        If cmb_type_29.Visible Then
            cmb_type_29.SelectedIndex = cmb_type_0.SelectedIndex
        End If

        If cmb_type_30.Visible Then
            cmb_type_30.SelectedIndex = cmb_type_0.SelectedIndex
        End If

        ' cmb_type_31 is the last target, and after it the method returns without changing any
        ' other state.
        If cmb_type_31.Visible Then
            cmb_type_31.SelectedIndex = cmb_type_0.SelectedIndex
        End If

    End Sub


End Class
