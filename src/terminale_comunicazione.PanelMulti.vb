' Drives a panel of 32 value slots (bite0 to bite31) on the terminal form: one routine hides and
' empties it, one lays it out as a byte view with a counter, and one decodes received values into
' it. resetta_panel_multi hides every slot, caption, type combo and the cnt control, and sets
' localized captions from the lingua_i, lingua_e and lingua_f flags. abilita_panel_multi shows all
' slots with byte-position captions and the counter, while keeping the type combos and
' btn_set_same hidden. compila_panel_multi walks slots 0 to 31 and, for each visible slot, takes 2
' or 4 consecutive entries of dati_ricevuti, decodes them as the type picked in the matching
' cmb_type combo and writes the text into the slot. Slot visibility decides which slots consume
' data, so it has to be set before decoding to match the layout of the received values.
Imports System.IO.Ports
Imports System.Double
Imports System.Net.Sockets
Imports Microsoft.VisualBasic.ControlChars
Partial Public Class terminale_comunicazione
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Leaves every slot hidden, and compila_panel_multi treats a hidden bite control as inactive,
    ''' so a decode run right after this call consumes no data and writes nothing.
    ''' </summary>
    Public Sub resetta_panel_multi()
        ' The language is taken from the first true flag in the order lingua_i, lingua_e,
        ' lingua_f; if none is true, Label46 and Label7 keep whatever text they already had.
        If lingua_i = True Then
            Label46.Text = "Per tipi di registro uInt32, int32 e Flt32, notazione BS = Byte Swapped"
        ElseIf lingua_e = True Then
            Label46.Text = "For register type uInt32, int32 and Flt32, indication BS = Byte Swapped"
        ElseIf lingua_f = True Then
            Label46.Text = "Pour les types de registre uInt32, int32 et Flt32, indication BS = Byte Swapped"
        End If
        ' Labels 10 to 41 are the captions beside the 32 slots; they are hidden here and their
        ' texts are emptied further down, so abilita_panel_multi has to set both Visible and Text
        ' again.
        Label10.Visible = False : Label11.Visible = False : Label12.Visible = False : Label13.Visible = False : Label14.Visible = False : Label15.Visible = False : Label16.Visible = False
        Label17.Visible = False : Label18.Visible = False : Label19.Visible = False : Label20.Visible = False : Label21.Visible = False : Label22.Visible = False : Label23.Visible = False
        Label24.Visible = False : Label25.Visible = False : Label26.Visible = False : Label27.Visible = False : Label28.Visible = False : Label29.Visible = False : Label30.Visible = False
        Label31.Visible = False : Label32.Visible = False : Label33.Visible = False : Label34.Visible = False : Label35.Visible = False : Label36.Visible = False : Label37.Visible = False
        Label38.Visible = False : Label39.Visible = False : Label40.Visible = False : Label41.Visible = False
        ' Hiding bite0 to bite31 marks every slot inactive, because compila_panel_multi decides
        ' whether a slot is active from its Visible property alone.
        bite0.Visible = False : bite1.Visible = False : bite2.Visible = False : bite3.Visible = False : bite4.Visible = False : bite5.Visible = False : bite6.Visible = False : bite7.Visible = False
        bite8.Visible = False : bite9.Visible = False : bite10.Visible = False : bite11.Visible = False : bite12.Visible = False : bite13.Visible = False : bite14.Visible = False : bite15.Visible = False
        bite16.Visible = False : bite17.Visible = False : bite18.Visible = False : bite19.Visible = False : bite20.Visible = False : bite21.Visible = False : bite22.Visible = False : bite23.Visible = False
        bite24.Visible = False : bite25.Visible = False : bite26.Visible = False : bite27.Visible = False : bite28.Visible = False : bite29.Visible = False : bite30.Visible = False : bite31.Visible = False
        ' Label7 stays visible as the column header; its text switches between the localized
        ' register caption set here and the fixed "Counter" set in abilita_panel_multi.
        Label7.Visible = True
        If lingua_i = True Then
            Label7.Text = "Registri"
        ElseIf lingua_e = True Then
            Label7.Text = "Registers"
        ElseIf lingua_f = True Then
            Label7.Text = "Registres"
        End If
        ' The cnt control and all 32 type combos are hidden, but their SelectedIndex values are
        ' left untouched, so a later decode still uses the type each combo last held.
        cnt.Visible = False : cmb_type_0.Visible = False : cmb_type_1.Visible = False : cmb_type_2.Visible = False : cmb_type_3.Visible = False : cmb_type_4.Visible = False : cmb_type_5.Visible = False : cmb_type_6.Visible = False : cmb_type_7.Visible = False : cmb_type_8.Visible = False : cmb_type_9.Visible = False : cmb_type_10.Visible = False : cmb_type_11.Visible = False : cmb_type_12.Visible = False
        cmb_type_13.Visible = False : cmb_type_14.Visible = False : cmb_type_15.Visible = False : cmb_type_16.Visible = False : cmb_type_17.Visible = False : cmb_type_18.Visible = False : cmb_type_19.Visible = False : cmb_type_20.Visible = False : cmb_type_21.Visible = False : cmb_type_22.Visible = False : cmb_type_23.Visible = False : cmb_type_24.Visible = False
        cmb_type_25.Visible = False : cmb_type_26.Visible = False : cmb_type_27.Visible = False : cmb_type_28.Visible = False : cmb_type_29.Visible = False : cmb_type_30.Visible = False : cmb_type_31.Visible = False
        ' Clearing the caption texts after hiding them means a caption made visible again
        ' elsewhere shows nothing until new text is assigned.
        Label10.Text = "" : Label11.Text = "" : Label12.Text = "" : Label13.Text = "" : Label14.Text = "" : Label15.Text = "" : Label16.Text = ""
        Label17.Text = "" : Label18.Text = "" : Label19.Text = "" : Label20.Text = "" : Label21.Text = "" : Label22.Text = "" : Label23.Text = ""
        Label24.Text = "" : Label25.Text = "" : Label26.Text = "" : Label27.Text = "" : Label28.Text = "" : Label29.Text = "" : Label30.Text = ""
        Label31.Text = "" : Label32.Text = "" : Label33.Text = "" : Label34.Text = "" : Label35.Text = "" : Label36.Text = "" : Label37.Text = ""
        Label38.Text = "" : Label39.Text = "" : Label40.Text = "" : Label41.Text = ""
    End Sub
        ''' <summary>
        ''' Switches the panel to a raw byte view. Because bite0 to bite31 become visible here, a
        ''' following compila_panel_multi decodes all 32 slots using each combo's current
        ''' SelectedIndex, even though the combos themselves stay hidden.
        ''' </summary>
        Public Sub abilita_panel_multi()
            ' Each caption, plus the Label7 header, gets a new 8-point regular Microsoft Sans
            ' Serif Font object, which replaces any other font the labels were given.
            Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular) : Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular) : Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular) : Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular) : Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular) : Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular) : Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular) : Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular)
            Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular) : Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular) : Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular) : Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular) : Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular) : Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular) : Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular)
            Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular) : Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular) : Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular) : Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular) : Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular) : Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular) : Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular)
            Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular) : Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular) : Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular) : Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular) : Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular) : Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular) : Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular)
            Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular) : Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular) : Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular) : Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular) : Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular)
            ' Label46 carries the Byte Swapped note whose text resetta_panel_multi set in the
            ' chosen language; this routine only makes it visible.
            Label46.Visible = True
            ' Captions name byte positions, with even bytes tagged (H) and odd bytes (L). Labels
            ' 10 to 17 cover bytes 0 to 7, and from Label12 on the (L) byte of each pair comes
            ' before its (H) byte. Labels 18 to 25 run down from byte 15 to byte 8, and Labels 26
            ' to 41 run down from byte 31 to byte 16.
            Label10.Visible = True : Label10.Text = "Byte0 (H)"
            Label11.Visible = True : Label11.Text = "Byte1 (L)"
            Label12.Visible = True : Label12.Text = "Byte3 (L)"
            Label13.Visible = True : Label13.Text = "Byte2 (H)"
            Label14.Visible = True : Label14.Text = "Byte5 (L)"
            Label15.Visible = True : Label15.Text = "Byte4 (H)"
            Label16.Visible = True : Label16.Text = "Byte7 (L)"
            Label17.Visible = True : Label17.Text = "Byte6 (H)"
            Label18.Visible = True : Label18.Text = "Byte15 (L)"
            Label19.Visible = True : Label19.Text = "Byte14 (H)"
            Label20.Visible = True : Label20.Text = "Byte13 (L)"
            Label21.Visible = True : Label21.Text = "Byte12 (H)"
            Label22.Visible = True : Label22.Text = "Byte11 (L)"
            Label23.Visible = True : Label23.Text = "Byte10 (H)"
            Label24.Visible = True : Label24.Text = "Byte9 (L)"
            Label25.Visible = True : Label25.Text = "Byte8 (H)"
            Label26.Visible = True : Label26.Text = "Byte31 (L)"
            Label27.Visible = True : Label27.Text = "Byte30 (H)"
            Label28.Visible = True : Label28.Text = "Byte29 (L)"
            Label29.Visible = True : Label29.Text = "Byte28 (H)"
            Label30.Visible = True : Label30.Text = "Byte27 (L)"
            Label31.Visible = True : Label31.Text = "Byte26 (H)"
            Label32.Visible = True : Label32.Text = "Byte25 (L)"
            Label33.Visible = True : Label33.Text = "Byte24 (H)"
            Label34.Visible = True : Label34.Text = "Byte23 (L)"
            Label35.Visible = True : Label35.Text = "Byte22 (H)"
            Label36.Visible = True : Label36.Text = "Byte21 (L)"
            Label37.Visible = True : Label37.Text = "Byte20 (H)"
            Label38.Visible = True : Label38.Text = "Byte19 (L)"
            Label39.Visible = True : Label39.Text = "Byte18 (H)"
            Label40.Visible = True : Label40.Text = "Byte17 (L)"
            Label41.Visible = True : Label41.Text = "Byte16 (H)"
            ' Making every slot visible is what marks all 32 slots active for the next
            ' compila_panel_multi call.
            bite0.Visible = True : bite1.Visible = True : bite2.Visible = True : bite3.Visible = True : bite4.Visible = True : bite5.Visible = True : bite6.Visible = True : bite7.Visible = True
            bite8.Visible = True : bite9.Visible = True : bite10.Visible = True : bite11.Visible = True : bite12.Visible = True : bite13.Visible = True : bite14.Visible = True : bite15.Visible = True
            bite16.Visible = True : bite17.Visible = True : bite18.Visible = True : bite19.Visible = True : bite20.Visible = True : bite21.Visible = True : bite22.Visible = True : bite23.Visible = True
            bite24.Visible = True : bite25.Visible = True : bite26.Visible = True : bite27.Visible = True : bite28.Visible = True : bite29.Visible = True : bite30.Visible = True : bite31.Visible = True
            ' Unlike resetta_panel_multi, this header text does not depend on the language flags
            ' and is always "Counter".
            Label7.Visible = True : Label7.Text = "Counter" : cnt.Visible = True : cmb_type_0.Visible = False : cmb_type_1.Visible = False : cmb_type_2.Visible = False : cmb_type_3.Visible = False : cmb_type_4.Visible = False : cmb_type_5.Visible = False : cmb_type_6.Visible = False : cmb_type_7.Visible = False : cmb_type_8.Visible = False : cmb_type_9.Visible = False : cmb_type_10.Visible = False : cmb_type_11.Visible = False : cmb_type_12.Visible = False
            cmb_type_13.Visible = False : cmb_type_14.Visible = False : cmb_type_15.Visible = False : cmb_type_16.Visible = False : cmb_type_17.Visible = False : cmb_type_18.Visible = False : cmb_type_19.Visible = False : cmb_type_20.Visible = False : cmb_type_21.Visible = False : cmb_type_22.Visible = False : cmb_type_23.Visible = False : cmb_type_24.Visible = False
            cmb_type_25.Visible = False : cmb_type_26.Visible = False : cmb_type_27.Visible = False : cmb_type_28.Visible = False : cmb_type_29.Visible = False : cmb_type_30.Visible = False : cmb_type_31.Visible = False
            ' The button that runs copia_tip_in is hidden together with the type combos in this
            ' view.
            btn_set_same.Visible = False
        End Sub
        ''' <summary>
        ''' Results are built in tempo and written slot by slot, and the read position advances only
        ''' for active slots. Values come from dati_ricevuti, and the float cases get their result
        ''' back through valore_float.
        ''' </summary>
        Public Sub compila_panel_multi(ByVal dati() As String)
            ' cnt_dati is a Byte. In the worst case it reaches 3 + 32 slots × 4 entries = 131,
            ' which fits within 0 to 255.
            Dim i As Integer, cnt_dati As Byte
            Dim tempo(31) As String
            Dim somma As Double
            Dim t_attivali(31) As Boolean
            Dim t_valore(31) As Byte
            ' Decoding starts at index 3 of dati_ricevuti, so entries 0 to 2 are never read here;
            ' each active slot then consumes its entries in slot order.
            cnt_dati = 3
            ' A slot counts as active when its bite control is visible, and its type code is the
            ' SelectedIndex of the matching cmb_type combo. Storing that index in a Byte means a
            ' SelectedIndex of -1 (no selection) throws OverflowException, so every visible slot's
            ' combo needs a selection.
            If bite0.Visible = True Then t_attivali(0) = True : t_valore(0) = cmb_type_0.SelectedIndex Else t_attivali(0) = False
            If bite1.Visible = True Then t_attivali(1) = True : t_valore(1) = cmb_type_1.SelectedIndex Else t_attivali(1) = False
            If bite2.Visible = True Then t_attivali(2) = True : t_valore(2) = cmb_type_2.SelectedIndex Else t_attivali(2) = False
            If bite3.Visible = True Then t_attivali(3) = True : t_valore(3) = cmb_type_3.SelectedIndex Else t_attivali(3) = False
            If bite4.Visible = True Then t_attivali(4) = True : t_valore(4) = cmb_type_4.SelectedIndex Else t_attivali(4) = False
            If bite5.Visible = True Then t_attivali(5) = True : t_valore(5) = cmb_type_5.SelectedIndex Else t_attivali(5) = False
            If bite6.Visible = True Then t_attivali(6) = True : t_valore(6) = cmb_type_6.SelectedIndex Else t_attivali(6) = False
            If bite7.Visible = True Then t_attivali(7) = True : t_valore(7) = cmb_type_7.SelectedIndex Else t_attivali(7) = False
            If bite8.Visible = True Then t_attivali(8) = True : t_valore(8) = cmb_type_8.SelectedIndex Else t_attivali(8) = False
            If bite9.Visible = True Then t_attivali(9) = True : t_valore(9) = cmb_type_9.SelectedIndex Else t_attivali(9) = False
            If bite10.Visible = True Then t_attivali(10) = True : t_valore(10) = cmb_type_10.SelectedIndex Else t_attivali(10) = False
            If bite11.Visible = True Then t_attivali(11) = True : t_valore(11) = cmb_type_11.SelectedIndex Else t_attivali(11) = False
            If bite12.Visible = True Then t_attivali(12) = True : t_valore(12) = cmb_type_12.SelectedIndex Else t_attivali(12) = False
            If bite13.Visible = True Then t_attivali(13) = True : t_valore(13) = cmb_type_13.SelectedIndex Else t_attivali(13) = False
            If bite14.Visible = True Then t_attivali(14) = True : t_valore(14) = cmb_type_14.SelectedIndex Else t_attivali(14) = False
            If bite15.Visible = True Then t_attivali(15) = True : t_valore(15) = cmb_type_15.SelectedIndex Else t_attivali(15) = False
            If bite16.Visible = True Then t_attivali(16) = True : t_valore(16) = cmb_type_16.SelectedIndex Else t_attivali(16) = False
            If bite17.Visible = True Then t_attivali(17) = True : t_valore(17) = cmb_type_17.SelectedIndex Else t_attivali(17) = False
            If bite18.Visible = True Then t_attivali(18) = True : t_valore(18) = cmb_type_18.SelectedIndex Else t_attivali(18) = False
            If bite19.Visible = True Then t_attivali(19) = True : t_valore(19) = cmb_type_19.SelectedIndex Else t_attivali(19) = False
            If bite20.Visible = True Then t_attivali(20) = True : t_valore(20) = cmb_type_20.SelectedIndex Else t_attivali(20) = False
            If bite21.Visible = True Then t_attivali(21) = True : t_valore(21) = cmb_type_21.SelectedIndex Else t_attivali(21) = False
            If bite22.Visible = True Then t_attivali(22) = True : t_valore(22) = cmb_type_22.SelectedIndex Else t_attivali(22) = False
            If bite23.Visible = True Then t_attivali(23) = True : t_valore(23) = cmb_type_23.SelectedIndex Else t_attivali(23) = False
            If bite24.Visible = True Then t_attivali(24) = True : t_valore(24) = cmb_type_24.SelectedIndex Else t_attivali(24) = False
            If bite25.Visible = True Then t_attivali(25) = True : t_valore(25) = cmb_type_25.SelectedIndex Else t_attivali(25) = False
            If bite26.Visible = True Then t_attivali(26) = True : t_valore(26) = cmb_type_26.SelectedIndex Else t_attivali(26) = False
            If bite27.Visible = True Then t_attivali(27) = True : t_valore(27) = cmb_type_27.SelectedIndex Else t_attivali(27) = False
            If bite28.Visible = True Then t_attivali(28) = True : t_valore(28) = cmb_type_28.SelectedIndex Else t_attivali(28) = False
            If bite29.Visible = True Then t_attivali(29) = True : t_valore(29) = cmb_type_29.SelectedIndex Else t_attivali(29) = False
            If bite30.Visible = True Then t_attivali(30) = True : t_valore(30) = cmb_type_30.SelectedIndex Else t_attivali(30) = False
            If bite31.Visible = True Then t_attivali(31) = True : t_valore(31) = cmb_type_31.SelectedIndex Else t_attivali(31) = False
            ' Active slots read consecutive entries with no gaps for inactive ones. For example,
            ' with only slot 0 (type 2) and slot 2 (type 4) visible, slot 0 reads indices 3 and 4
            ' and slot 2 reads indices 5 to 8.
            For i = 0 To 31
                If t_attivali(i) = True Then
                    ' The type code selects how the entries are combined: codes 0 to 3 are 16-bit,
                    ' 4 to 11 are 32-bit integers, 12 to 15 are 32-bit floats in four byte orders,
                    ' and 16 is two characters.
                    Select Case t_valore(i)
                        Case 0
                            ' Here the multiplication sits inside Val, so the string entry goes
                            ' through VB's implicit string-to-number conversion first. A
                            ' non-numeric entry then raises an error instead of yielding 0 as Val
                            ' alone would. For example, "1" and "2" give 1 × 256 + 2 = 258.
                            somma = Val(dati_ricevuti(cnt_dati) * 256) + Val(dati_ricevuti(cnt_dati + 1))
                            ' The 16-bit value is handed to the dectobin helper, which determines
                            ' the text format.
                            tempo(i) = dectobin(somma)
                        Case 1
                            somma = Val(dati_ricevuti(cnt_dati) * 256) + Val(dati_ricevuti(cnt_dati + 1))
                            ' Same 16-bit value, formatted by dectohex with 4 as its second
                            ' argument.
                            tempo(i) = dectohex(somma, 4)
                        Case 2
                            ' This is an unsigned 16-bit value with the first entry as the high
                            ' byte: 18 and 52 give 18 × 256 + 52 = 4660.
                            somma = Val(dati_ricevuti(cnt_dati)) * 256 + Val(dati_ricevuti(cnt_dati + 1))
                            tempo(i) = somma.ToString
                        Case 3
                            somma = Val(dati_ricevuti(cnt_dati)) * 256 + Val(dati_ricevuti(cnt_dati + 1))
                            ' Two's-complement fold to a signed value: 255 and 254 give 65534,
                            ' which is above 32767, so the result is 65534 − 65536 = −2.
                            If somma > 32767 Then somma -= 65536
                            tempo(i) = somma.ToString
                        Case 4
                            ' This is a big-endian unsigned 32-bit value, where the first entry is
                            ' the most significant byte: 0, 1, 0, 2 give 65536 + 2 = 65538.
                            somma = Val(dati_ricevuti(cnt_dati)) * 16777216 + Val(dati_ricevuti(cnt_dati + 1)) * 65536 + Val(dati_ricevuti(cnt_dati + 2)) * 256 + Val(dati_ricevuti(cnt_dati + 3))
                            tempo(i) = somma.ToString
                        Case 5
                            ' This is the little-endian order, where the first entry is the least
                            ' significant byte: the same entries 0, 1, 0, 2 give 256 + 2 ×
                            ' 16777216 = 33554688.
                            somma = Val(dati_ricevuti(cnt_dati)) + Val(dati_ricevuti(cnt_dati + 1)) * 256 + Val(dati_ricevuti(cnt_dati + 2)) * 65536 + Val(dati_ricevuti(cnt_dati + 3)) * 16777216
                            tempo(i) = somma.ToString
                        Case 6
                            ' From most to least significant, the bytes are entries 1, 0, 3, 2, so
                            ' the bytes inside each word are swapped: 1, 0, 2, 0 give 65536 + 2 =
                            ' 65538.
                            somma = Val(dati_ricevuti(cnt_dati)) * 65536 + Val(dati_ricevuti(cnt_dati + 1)) * 16777216 + Val(dati_ricevuti(cnt_dati + 2)) + Val(dati_ricevuti(cnt_dati + 3)) * 256
                            tempo(i) = somma.ToString
                        Case 7
                            ' From most to least significant, the bytes are entries 2, 3, 0, 1, so
                            ' the two words are swapped: 0, 2, 0, 1 give 2 + 65536 = 65538.
                            somma = Val(dati_ricevuti(cnt_dati)) * 256 + Val(dati_ricevuti(cnt_dati + 1)) + Val(dati_ricevuti(cnt_dati + 3)) * 65536 + Val(dati_ricevuti(cnt_dati + 2)) * 16777216
                            tempo(i) = somma.ToString
                        Case 8
                            somma = Val(dati_ricevuti(cnt_dati)) * 16777216 + Val(dati_ricevuti(cnt_dati + 1)) * 65536 + Val(dati_ricevuti(cnt_dati + 2)) * 256 + Val(dati_ricevuti(cnt_dati + 3))
                            ' Signed version of case 4. Because somma is a Double, the fold is
                            ' exact: 255, 255, 255, 254 give 4294967294 − 4294967296 = −2.
                            If somma > 2147483647 Then somma -= 4294967296
                            tempo(i) = somma.ToString
                        Case 9
                            ' Signed version of case 5, using the same little-endian weighting
                            ' followed by the same fold above 2147483647.
                            somma = Val(dati_ricevuti(cnt_dati)) + Val(dati_ricevuti(cnt_dati + 1)) * 256 + Val(dati_ricevuti(cnt_dati + 2)) * 65536 + Val(dati_ricevuti(cnt_dati + 3)) * 16777216
                            If somma > 2147483647 Then somma -= 4294967296
                            tempo(i) = somma.ToString
                        Case 10
                            ' Signed version of case 6, with bytes swapped inside each word.
                            somma = Val(dati_ricevuti(cnt_dati)) * 65536 + Val(dati_ricevuti(cnt_dati + 1)) * 16777216 + Val(dati_ricevuti(cnt_dati + 2)) + Val(dati_ricevuti(cnt_dati + 3)) * 256
                            If somma > 2147483647 Then somma -= 4294967296
                            tempo(i) = somma.ToString
                        Case 11
                            ' Signed version of the case 7 word-swapped order: entry 1 is the
                            ' least significant byte and entry 2 the most significant.
                            somma = Val(dati_ricevuti(cnt_dati + 1)) + Val(dati_ricevuti(cnt_dati)) * 256 + Val(dati_ricevuti(cnt_dati + 3)) * 65536 + Val(dati_ricevuti(cnt_dati + 2)) * 16777216
                            If somma > 2147483647 Then somma -= 4294967296
                            tempo(i) = somma.ToString
                        Case 12
                            ' The four byte values are passed to Calcola_byte_float_32 and the
                            ' text is taken from valore_float afterwards, so that call must leave
                            ' its result in that field. Case 12 passes the entries as received, 13
                            ' fully reversed, 14 with bytes swapped inside each word, and 15 with
                            ' the words swapped.
                            Calcola_byte_float_32(Val(dati_ricevuti(cnt_dati)), Val(dati_ricevuti(cnt_dati + 1)), Val(dati_ricevuti(cnt_dati + 2)), Val(dati_ricevuti(cnt_dati + 3)))
                            tempo(i) = valore_float.ToString
                        Case 13
                            Calcola_byte_float_32(Val(dati_ricevuti(cnt_dati + 3)), Val(dati_ricevuti(cnt_dati + 2)), Val(dati_ricevuti(cnt_dati + 1)), Val(dati_ricevuti(cnt_dati)))
                            tempo(i) = valore_float.ToString
                        Case 14
                            Calcola_byte_float_32(Val(dati_ricevuti(cnt_dati + 1)), Val(dati_ricevuti(cnt_dati)), Val(dati_ricevuti(cnt_dati + 3)), Val(dati_ricevuti(cnt_dati + 2)))
                            tempo(i) = valore_float.ToString
                        Case 15
                            Calcola_byte_float_32(Val(dati_ricevuti(cnt_dati + 2)), Val(dati_ricevuti(cnt_dati + 3)), Val(dati_ricevuti(cnt_dati)), Val(dati_ricevuti(cnt_dati + 1)))
                            tempo(i) = valore_float.ToString
                        Case 16
                            ' Two characters are built with the second entry first: entries 65 and
                            ' 72 give Chr(72) & Chr(65) = "HA".
                            tempo(i) = Chr(Val(dati_ricevuti(cnt_dati + 1))) & Chr(Val(dati_ricevuti(cnt_dati + 0)))

                    End Select
                    ' The result goes to the matching bite control. For a type code above 16 no
                    ' case runs, tempo(i) is still Nothing, and the slot's text becomes empty.
                    If i = 0 Then bite0.Text = tempo(i)
                    If i = 1 Then bite1.Text = tempo(i)
                    If i = 2 Then bite2.Text = tempo(i)
                    If i = 3 Then bite3.Text = tempo(i)
                    If i = 4 Then bite4.Text = tempo(i)
                    If i = 5 Then bite5.Text = tempo(i)
                    If i = 6 Then bite6.Text = tempo(i)
                    If i = 7 Then bite7.Text = tempo(i)
                    If i = 8 Then bite8.Text = tempo(i)
                    If i = 9 Then bite9.Text = tempo(i)
                    If i = 10 Then bite10.Text = tempo(i)
                    If i = 11 Then bite11.Text = tempo(i)
                    If i = 12 Then bite12.Text = tempo(i)
                    If i = 13 Then bite13.Text = tempo(i)
                    If i = 14 Then bite14.Text = tempo(i)
                    If i = 15 Then bite15.Text = tempo(i)
                    If i = 16 Then bite16.Text = tempo(i)
                    If i = 17 Then bite17.Text = tempo(i)
                    If i = 18 Then bite18.Text = tempo(i)
                    If i = 19 Then bite19.Text = tempo(i)
                    If i = 20 Then bite20.Text = tempo(i)
                    If i = 21 Then bite21.Text = tempo(i)
                    If i = 22 Then bite22.Text = tempo(i)
                    If i = 23 Then bite23.Text = tempo(i)
                    If i = 24 Then bite24.Text = tempo(i)
                    If i = 25 Then bite25.Text = tempo(i)
                    If i = 26 Then bite26.Text = tempo(i)
                    If i = 27 Then bite27.Text = tempo(i)
                    If i = 28 Then bite28.Text = tempo(i)
                    If i = 29 Then bite29.Text = tempo(i)
                    If i = 30 Then bite30.Text = tempo(i)
                    If i = 31 Then bite31.Text = tempo(i)
                    ' The read position advances by 2 entries for the 16-bit and text types and by
                    ' 4 for the 32-bit ones. A type code above 16 advances nothing, so the next
                    ' active slot reads the same entries.
                    Select Case t_valore(i)
                        Case 0, 1, 2, 3, 16
                            cnt_dati += 2
                        Case 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15
                            cnt_dati += 4
                    End Select
                End If
                ' somma is cleared between slots; each integer case assigns it afresh before using
                ' it.
                somma = 0
            Next
        End Sub
    ''' <summary>
    ''' abilita_panel_multi hides this button; when it is clicked, all the work is passed to
    ''' copia_tip_in.
    ''' </summary>
    Private Sub btn_set_same_Click(sender As System.Object, e As System.EventArgs) Handles btn_set_same.Click 'imposta uguale per tutti
        Call copia_tip_in()
    End Sub
End Class
