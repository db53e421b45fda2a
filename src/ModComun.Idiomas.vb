Option Strict On
Option Explicit On

Partial Module ModComun
#Region "Seleccion de idiomas"
    ''' <summary>
    ''' Aplica el idioma cargado a la interfaz: los combos de texto
    ''' </summary>
    Public Sub CambiarIdiomaInterface()
        ' Only combo contents change here; labels, menus and other text on frmMain are not touched
        ' by this call. The texts are read from mvarCadenasRecursos at the moment of the call, so
        ' the new language must already be loaded into it, or the old wording is shown. Calling
        ' twice does no harm, because each list is emptied before it is refilled and no copies
        ' pile up.
        CambiarIdiomasCombos()
    End Sub

    ''' <summary>
    ''' Cambia de idioma los combos de texto
    ''' </summary>
    Private Sub CambiarIdiomasCombos()
        ' With this in effect, any statement that raises an error is skipped, and the routine goes
        ' on with the next one. One failed text lookup or control access never stops the other
        ' lists from being refilled, and no error reaches the caller. A combo whose AddRange fails
        ' stays empty, because the Clear on the line before it has already run.
        On Error Resume Next
        'Asignamos los textos
        frmMain.cmbtrnsModoAsociacion.Items.Clear()
        ' Only the position of an entry stays the same from one language to another; its text
        ' changes. Code that compares an item's text will see a different value after a switch. If
        ' other code reads SelectedIndex, adding, removing or reordering entries here changes what
        ' each index means for that combo.
        frmMain.cmbtrnsModoAsociacion.Items.AddRange(New Object() {mvarCadenasRecursos(800), mvarCadenasRecursos(801)})
        ' Items.Clear also ends the combo's current selection, so after this routine every list it
        ' fills shows no selected entry until code or the user picks one again. Code that wants to
        ' keep a choice across a language change has to read SelectedIndex before the call and
        ' assign it again afterwards; the saved number can be written back unchanged.
        frmMain.ComboBox13.Items.Clear()
        ' ComboBox13 gets the same two texts, in the same order, as cmbtrnsModoAsociacion, so a
        ' given index picks the same text in both.
        frmMain.ComboBox13.Items.AddRange(New Object() {mvarCadenasRecursos(800), mvarCadenasRecursos(801)})
        ' Each combo goes through the same two steps, Clear and then AddRange. Reversing them
        ' would add the new texts and at once remove them, leaving the list empty. Dropping the
        ' Clear would append a second copy of the texts after the old ones on every call, doubling
        ' the positions.
        frmMain.cboxModoAsociacion.Items.Clear()
        ' These three lists share text 801 at position 1 with cmbtrnsModoAsociacion and
        ' ComboBox13, but start with 802 instead of 800. Index 1 shows the same text in all five
        ' lists, and index 0 does not.
        frmMain.cboxModoAsociacion.Items.AddRange(New Object() {mvarCadenasRecursos(802), mvarCadenasRecursos(801)})
        ' ComboBox3 and ComboBox10 repeat cboxModoAsociacion entry for entry, so each has exactly
        ' two positions, 0 and 1. Assigning SelectedIndex 2 or more to any of them raises an
        ' out-of-range error from the combo, and that happens in the caller's code, outside this
        ' routine's On Error Resume Next.
        frmMain.ComboBox3.Items.Clear()
        frmMain.ComboBox3.Items.AddRange(New Object() {mvarCadenasRecursos(802), mvarCadenasRecursos(801)})
        ' The New Object() array is built before AddRange runs. If reading any one of its texts
        ' raises an error, the whole statement is skipped, so the combo gets none of the entries
        ' rather than the ones read before the failure.
        frmMain.ComboBox10.Items.Clear()
        frmMain.ComboBox10.Items.AddRange(New Object() {mvarCadenasRecursos(802), mvarCadenasRecursos(801)})
        ' Index i maps to text 803 + i here, so index 0 gives 803 and index 2 gives 805. Text 805
        ' appears in no list except this one and ComboBox16.
        frmMain.cmbmtu400CanalEnvioMensaje6.Items.Clear()
        ' Three texts, 803 to 805, shared with ComboBox16 in the same order. Texts 803 and 804
        ' also appear in the cmbmmbCanalAis lists, but at other positions.
        frmMain.cmbmtu400CanalEnvioMensaje6.Items.AddRange(New Object() {mvarCadenasRecursos(803), mvarCadenasRecursos(804), mvarCadenasRecursos(805)})
        ' The position numbers given for these lists hold while a combo's Sorted property is off.
        ' A sorted combo orders its items by their text, and translated texts sort differently
        ' from one language to another, so the same entry could land at a different index.
        frmMain.ComboBox16.Items.Clear()
        frmMain.ComboBox16.Items.AddRange(New Object() {mvarCadenasRecursos(803), mvarCadenasRecursos(804), mvarCadenasRecursos(805)})
        ' In each GPRS list index i maps to text 806 + i, so index 0 gives 806 and index 1 gives
        ' 807; there is no index 2.
        frmMain.cmbtrnsModoGPRS.Items.Clear()
        ' The pair 806 and 807 fills five combos: cmbtrnsModoGPRS, cmbmmbModoConexionGPRS1,
        ' cmbmmbModoConexionGPRS2, ComboBox27 and ComboBox30. Editing either text changes all
        ' five.
        frmMain.cmbtrnsModoGPRS.Items.AddRange(New Object() {mvarCadenasRecursos(806), mvarCadenasRecursos(807)})
        ' Each AddRange hands the combo the objects returned by mvarCadenasRecursos, and
        ' SelectedItem later returns those same objects. What SelectedItem gives back therefore
        ' reflects the language of the most recent call to this routine.
        frmMain.cmbmmbModoConexionGPRS1.Items.Clear()
        frmMain.cmbmmbModoConexionGPRS1.Items.AddRange(New Object() {mvarCadenasRecursos(806), mvarCadenasRecursos(807)})
        frmMain.cmbmmbModoConexionGPRS2.Items.Clear()
        frmMain.cmbmmbModoConexionGPRS2.Items.AddRange(New Object() {mvarCadenasRecursos(806), mvarCadenasRecursos(807)})
        frmMain.ComboBox27.Items.Clear()
        frmMain.ComboBox27.Items.AddRange(New Object() {mvarCadenasRecursos(806), mvarCadenasRecursos(807)})
        frmMain.ComboBox30.Items.Clear()
        frmMain.ComboBox30.Items.AddRange(New Object() {mvarCadenasRecursos(806), mvarCadenasRecursos(807)})
        ' Index i maps to text 808 + i: index 0 gives 808, index 1 gives 809 and index 2 gives
        ' 810.
        frmMain.cmbVistaGeneral.Items.Clear()
        ' Three texts, 808 to 810, used by no other list in this routine.
        frmMain.cmbVistaGeneral.Items.AddRange(New Object() {mvarCadenasRecursos(808), mvarCadenasRecursos(809), mvarCadenasRecursos(810)})
        ' Index i maps to text 811 + i for i from 0 to 8, so index 5 gives 816 and index 8 gives
        ' 819. Text 811 also sits at position 0 of the racon lists below, so index 0 shows the
        ' same text here and there, while index 1 gives 812 here and 820 in those lists.
        frmMain.cmbmmbCorrienteBaliza.Items.Clear()
        ' Nine entries, 811 to 819, at positions 0 to 8. cmbmmbCorrientePanelSolar further down
        ' has the same 812 to 819 at positions 1 to 8 and differs only at position 0. Both lists
        ' therefore have nine positions.
        frmMain.cmbmmbCorrienteBaliza.Items.AddRange(New Object() {mvarCadenasRecursos(811), mvarCadenasRecursos(812), mvarCadenasRecursos(813), mvarCadenasRecursos(814), mvarCadenasRecursos(815), mvarCadenasRecursos(816), mvarCadenasRecursos(817), mvarCadenasRecursos(818), mvarCadenasRecursos(819)})
        ' For index i from 1 to 9 the text is 819 + i, so index 1 gives 820 and index 9 gives 828;
        ' index 0 breaks the pattern with 811. The same 820 to 828 block is reused in
        ' cmbmmbTelemandoDestino further down.
        frmMain.cmbmmbRaconAis2.Items.Clear()
        ' Ten entries: 811 at position 0, then 820 to 828 at positions 1 to 9. The next three
        ' lists, cmbmmbRaconAis1, ComboBox19 and ComboBox20, are identical to this one, so an
        ' index means the same text in all four.
        frmMain.cmbmmbRaconAis2.Items.AddRange(New Object() {mvarCadenasRecursos(811), mvarCadenasRecursos(820), mvarCadenasRecursos(821), mvarCadenasRecursos(822), mvarCadenasRecursos(823), mvarCadenasRecursos(824), mvarCadenasRecursos(825), mvarCadenasRecursos(826), mvarCadenasRecursos(827), mvarCadenasRecursos(828)})
        ' Each of the four racon fills writes out its ten texts on its own line, so any change to
        ' the entries has to be repeated on all four to keep an index meaning the same text in
        ' each. A fill skipped by an error leaves only its own combo empty; the other three still
        ' get ten entries.
        frmMain.cmbmmbRaconAis1.Items.Clear()
        frmMain.cmbmmbRaconAis1.Items.AddRange(New Object() {mvarCadenasRecursos(811), mvarCadenasRecursos(820), mvarCadenasRecursos(821), mvarCadenasRecursos(822), mvarCadenasRecursos(823), mvarCadenasRecursos(824), mvarCadenasRecursos(825), mvarCadenasRecursos(826), mvarCadenasRecursos(827), mvarCadenasRecursos(828)})
        frmMain.ComboBox19.Items.Clear()
        frmMain.ComboBox19.Items.AddRange(New Object() {mvarCadenasRecursos(811), mvarCadenasRecursos(820), mvarCadenasRecursos(821), mvarCadenasRecursos(822), mvarCadenasRecursos(823), mvarCadenasRecursos(824), mvarCadenasRecursos(825), mvarCadenasRecursos(826), mvarCadenasRecursos(827), mvarCadenasRecursos(828)})
        frmMain.ComboBox20.Items.Clear()
        frmMain.ComboBox20.Items.AddRange(New Object() {mvarCadenasRecursos(811), mvarCadenasRecursos(820), mvarCadenasRecursos(821), mvarCadenasRecursos(822), mvarCadenasRecursos(823), mvarCadenasRecursos(824), mvarCadenasRecursos(825), mvarCadenasRecursos(826), mvarCadenasRecursos(827), mvarCadenasRecursos(828)})
        ' Texts 811 and 820 to 822 all come from the racon block above, so editing any of these
        ' four texts changes this combo together with every other list that reads them. Index 3,
        ' the last one here, gives 822.
        frmMain.cmbmtu400RaconAIS.Items.Clear()
        ' Only the first four entries of the ten-entry racon lists above, so the highest index
        ' here is 3 instead of 9. An index of 4 or more taken from those lists has no entry in
        ' this combo.
        frmMain.cmbmtu400RaconAIS.Items.AddRange(New Object() {mvarCadenasRecursos(811), mvarCadenasRecursos(820), mvarCadenasRecursos(821), mvarCadenasRecursos(822)})
        ' Index i maps to text 829 + i, so index 2 gives 831. With 29 fills of three lookups each,
        ' this group reads 87 texts per call, and texts 829 to 831 are used by no list outside it.
        frmMain.cmbmtu400ConfSalida3.Items.Clear()
        ' The three texts 829 to 831 fill 29 combos in a row. These are three cmbmtu400ConfSalida
        ' boxes, nine cmbmmbConfSalida boxes, cmbmmbConfSalidaPot and sixteen cmbmmbOpcionesEx
        ' boxes (3 + 9 + 1 + 16 = 29). All of them have the same three positions, 0 to 2.
        frmMain.cmbmtu400ConfSalida3.Items.AddRange(New Object() {mvarCadenasRecursos(829), mvarCadenasRecursos(830), mvarCadenasRecursos(831)})
        frmMain.cmbmtu400ConfSalida2.Items.Clear()
        frmMain.cmbmtu400ConfSalida2.Items.AddRange(New Object() {mvarCadenasRecursos(829), mvarCadenasRecursos(830), mvarCadenasRecursos(831)})
        frmMain.cmbmtu400ConfSalida1.Items.Clear()
        frmMain.cmbmtu400ConfSalida1.Items.AddRange(New Object() {mvarCadenasRecursos(829), mvarCadenasRecursos(830), mvarCadenasRecursos(831)})
        ' The nine cmbmmbConfSalida fills run from 1 to 9 in order, followed by
        ' cmbmmbConfSalidaPot. No fill reads anything from another combo, so they can be reordered
        ' without changing the result.
        frmMain.cmbmmbConfSalida1.Items.Clear()
        frmMain.cmbmmbConfSalida1.Items.AddRange(New Object() {mvarCadenasRecursos(829), mvarCadenasRecursos(830), mvarCadenasRecursos(831)})
        frmMain.cmbmmbConfSalida2.Items.Clear()
        frmMain.cmbmmbConfSalida2.Items.AddRange(New Object() {mvarCadenasRecursos(829), mvarCadenasRecursos(830), mvarCadenasRecursos(831)})
        frmMain.cmbmmbConfSalida3.Items.Clear()
        frmMain.cmbmmbConfSalida3.Items.AddRange(New Object() {mvarCadenasRecursos(829), mvarCadenasRecursos(830), mvarCadenasRecursos(831)})
        frmMain.cmbmmbConfSalida4.Items.Clear()
        frmMain.cmbmmbConfSalida4.Items.AddRange(New Object() {mvarCadenasRecursos(829), mvarCadenasRecursos(830), mvarCadenasRecursos(831)})
        frmMain.cmbmmbConfSalida5.Items.Clear()
        frmMain.cmbmmbConfSalida5.Items.AddRange(New Object() {mvarCadenasRecursos(829), mvarCadenasRecursos(830), mvarCadenasRecursos(831)})
        frmMain.cmbmmbConfSalida6.Items.Clear()
        frmMain.cmbmmbConfSalida6.Items.AddRange(New Object() {mvarCadenasRecursos(829), mvarCadenasRecursos(830), mvarCadenasRecursos(831)})
        frmMain.cmbmmbConfSalida7.Items.Clear()
        frmMain.cmbmmbConfSalida7.Items.AddRange(New Object() {mvarCadenasRecursos(829), mvarCadenasRecursos(830), mvarCadenasRecursos(831)})
        frmMain.cmbmmbConfSalida8.Items.Clear()
        frmMain.cmbmmbConfSalida8.Items.AddRange(New Object() {mvarCadenasRecursos(829), mvarCadenasRecursos(830), mvarCadenasRecursos(831)})
        frmMain.cmbmmbConfSalida9.Items.Clear()
        frmMain.cmbmmbConfSalida9.Items.AddRange(New Object() {mvarCadenasRecursos(829), mvarCadenasRecursos(830), mvarCadenasRecursos(831)})
        frmMain.cmbmmbConfSalidaPot.Items.Clear()
        frmMain.cmbmmbConfSalidaPot.Items.AddRange(New Object() {mvarCadenasRecursos(829), mvarCadenasRecursos(830), mvarCadenasRecursos(831)})
        ' The sixteen cmbmmbOpcionesEx fills run from 1 to 16 in order. As each of the 29 lists in
        ' this group has the same entries, an index read from any of them can be assigned to any
        ' other and show the same text, with 0, 1 and 2 the only valid values.
        frmMain.cmbmmbOpcionesEx1.Items.Clear()
        frmMain.cmbmmbOpcionesEx1.Items.AddRange(New Object() {mvarCadenasRecursos(829), mvarCadenasRecursos(830), mvarCadenasRecursos(831)})
        frmMain.cmbmmbOpcionesEx2.Items.Clear()
        frmMain.cmbmmbOpcionesEx2.Items.AddRange(New Object() {mvarCadenasRecursos(829), mvarCadenasRecursos(830), mvarCadenasRecursos(831)})
        frmMain.cmbmmbOpcionesEx3.Items.Clear()
        frmMain.cmbmmbOpcionesEx3.Items.AddRange(New Object() {mvarCadenasRecursos(829), mvarCadenasRecursos(830), mvarCadenasRecursos(831)})
        frmMain.cmbmmbOpcionesEx4.Items.Clear()
        frmMain.cmbmmbOpcionesEx4.Items.AddRange(New Object() {mvarCadenasRecursos(829), mvarCadenasRecursos(830), mvarCadenasRecursos(831)})
        frmMain.cmbmmbOpcionesEx5.Items.Clear()
        frmMain.cmbmmbOpcionesEx5.Items.AddRange(New Object() {mvarCadenasRecursos(829), mvarCadenasRecursos(830), mvarCadenasRecursos(831)})
        frmMain.cmbmmbOpcionesEx6.Items.Clear()
        frmMain.cmbmmbOpcionesEx6.Items.AddRange(New Object() {mvarCadenasRecursos(829), mvarCadenasRecursos(830), mvarCadenasRecursos(831)})
        frmMain.cmbmmbOpcionesEx7.Items.Clear()
        frmMain.cmbmmbOpcionesEx7.Items.AddRange(New Object() {mvarCadenasRecursos(829), mvarCadenasRecursos(830), mvarCadenasRecursos(831)})
        frmMain.cmbmmbOpcionesEx8.Items.Clear()
        frmMain.cmbmmbOpcionesEx8.Items.AddRange(New Object() {mvarCadenasRecursos(829), mvarCadenasRecursos(830), mvarCadenasRecursos(831)})
        frmMain.cmbmmbOpcionesEx9.Items.Clear()
        frmMain.cmbmmbOpcionesEx9.Items.AddRange(New Object() {mvarCadenasRecursos(829), mvarCadenasRecursos(830), mvarCadenasRecursos(831)})
        frmMain.cmbmmbOpcionesEx10.Items.Clear()
        frmMain.cmbmmbOpcionesEx10.Items.AddRange(New Object() {mvarCadenasRecursos(829), mvarCadenasRecursos(830), mvarCadenasRecursos(831)})
        frmMain.cmbmmbOpcionesEx11.Items.Clear()
        frmMain.cmbmmbOpcionesEx11.Items.AddRange(New Object() {mvarCadenasRecursos(829), mvarCadenasRecursos(830), mvarCadenasRecursos(831)})
        frmMain.cmbmmbOpcionesEx12.Items.Clear()
        frmMain.cmbmmbOpcionesEx12.Items.AddRange(New Object() {mvarCadenasRecursos(829), mvarCadenasRecursos(830), mvarCadenasRecursos(831)})
        frmMain.cmbmmbOpcionesEx13.Items.Clear()
        frmMain.cmbmmbOpcionesEx13.Items.AddRange(New Object() {mvarCadenasRecursos(829), mvarCadenasRecursos(830), mvarCadenasRecursos(831)})
        frmMain.cmbmmbOpcionesEx14.Items.Clear()
        frmMain.cmbmmbOpcionesEx14.Items.AddRange(New Object() {mvarCadenasRecursos(829), mvarCadenasRecursos(830), mvarCadenasRecursos(831)})
        frmMain.cmbmmbOpcionesEx15.Items.Clear()
        frmMain.cmbmmbOpcionesEx15.Items.AddRange(New Object() {mvarCadenasRecursos(829), mvarCadenasRecursos(830), mvarCadenasRecursos(831)})
        frmMain.cmbmmbOpcionesEx16.Items.Clear()
        frmMain.cmbmmbOpcionesEx16.Items.AddRange(New Object() {mvarCadenasRecursos(829), mvarCadenasRecursos(830), mvarCadenasRecursos(831)})
        ' Index i maps to text 832 + i, so the four positions 0 to 3 show 832, 833, 834 and 835.
        frmMain.cmbmmbPuertoAimar.Items.Clear()
        ' Four texts, 832 to 835, used by no other list in this routine.
        frmMain.cmbmmbPuertoAimar.Items.AddRange(New Object() {mvarCadenasRecursos(832), mvarCadenasRecursos(833), mvarCadenasRecursos(834), mvarCadenasRecursos(835)})
        ' Index 0 gives 836 and index 1 gives 837; the two texts appear only in this combo and
        ' ComboBox22.
        frmMain.cmbmmbE_O_Teorica.Items.Clear()
        ' Texts 836 and 837 are shared with ComboBox22, in the same order.
        frmMain.cmbmmbE_O_Teorica.Items.AddRange(New Object() {mvarCadenasRecursos(836), mvarCadenasRecursos(837)})
        frmMain.ComboBox22.Items.Clear()
        frmMain.ComboBox22.Items.AddRange(New Object() {mvarCadenasRecursos(836), mvarCadenasRecursos(837)})
        ' Worked example: index 0 gives 838, index 5 gives 824 (819 + 5, as in the racon lists)
        ' and index 10 gives 839. Texts 838 and 839 are used by this combo only, so the two ends
        ' of the list are its own while the middle follows the shared block.
        frmMain.cmbmmbTelemandoDestino.Items.Clear()
        ' Eleven entries. Position 0 holds 838, positions 1 to 9 hold the same 820 to 828 as the
        ' racon lists, and position 10 holds 839. Because of the shared middle block, indexes 1 to
        ' 9 show the same texts here as in the racon lists.
        frmMain.cmbmmbTelemandoDestino.Items.AddRange(New Object() {mvarCadenasRecursos(838), mvarCadenasRecursos(820), mvarCadenasRecursos(821), mvarCadenasRecursos(822), mvarCadenasRecursos(823), mvarCadenasRecursos(824), mvarCadenasRecursos(825), mvarCadenasRecursos(826), mvarCadenasRecursos(827), mvarCadenasRecursos(828), mvarCadenasRecursos(839)})
        ' Index i maps to text 840 + i in both lists, so index 2 gives 842; no other list uses
        ' texts 840 to 842.
        frmMain.cmbmmbOpcionesEntrada1.Items.Clear()
        ' Texts 840 to 842 are shared with cmbmmbOpcionesEntrada2, in the same order.
        frmMain.cmbmmbOpcionesEntrada1.Items.AddRange(New Object() {mvarCadenasRecursos(840), mvarCadenasRecursos(841), mvarCadenasRecursos(842)})
        frmMain.cmbmmbOpcionesEntrada2.Items.Clear()
        frmMain.cmbmmbOpcionesEntrada2.Items.AddRange(New Object() {mvarCadenasRecursos(840), mvarCadenasRecursos(841), mvarCadenasRecursos(842)})
        ' Index i maps to text 843 + i, so index 2 gives 845 in both ComboBox28 and ComboBox29;
        ' these three texts appear nowhere else in this routine.
        frmMain.ComboBox28.Items.Clear()
        ' Texts 843 to 845 are shared with ComboBox29, in the same order.
        frmMain.ComboBox28.Items.AddRange(New Object() {mvarCadenasRecursos(843), mvarCadenasRecursos(844), mvarCadenasRecursos(845)})
        frmMain.ComboBox29.Items.Clear()
        frmMain.ComboBox29.Items.AddRange(New Object() {mvarCadenasRecursos(843), mvarCadenasRecursos(844), mvarCadenasRecursos(845)})
        ' cmbmmbN_S_Teorica and cmbmmbE_O_Teorica have the same two-entry shape but different
        ' texts, 846 and 847 against 836 and 837. An index copied between the two pairs therefore
        ' stays in range, but its wording changes with it.
        frmMain.cmbmmbN_S_Teorica.Items.Clear()
        ' Texts 846 and 847 are shared with ComboBox23, in the same order.
        frmMain.cmbmmbN_S_Teorica.Items.AddRange(New Object() {mvarCadenasRecursos(846), mvarCadenasRecursos(847)})
        frmMain.ComboBox23.Items.Clear()
        frmMain.ComboBox23.Items.AddRange(New Object() {mvarCadenasRecursos(846), mvarCadenasRecursos(847)})
        ' Index 0 gives 848 and index 3 gives 849; both texts appear only in this combo and
        ' ComboBox21. The list has four positions, one more than the CanalEnvioMensaje6 lists.
        frmMain.cmbmmbCanalAis.Items.Clear()
        ' Four entries: 848, then 803 and 804 at positions 1 and 2, then 849. In
        ' cmbmtu400CanalEnvioMensaje6 the texts 803 and 804 sit at positions 0 and 1. So the same
        ' text has index 0 there and index 1 here, and an index taken from one of these lists
        ' picks a different text in the other.
        frmMain.cmbmmbCanalAis.Items.AddRange(New Object() {mvarCadenasRecursos(848), mvarCadenasRecursos(803), mvarCadenasRecursos(804), mvarCadenasRecursos(849)})
        ' ComboBox21 repeats cmbmmbCanalAis entry for entry, so it carries the same offset against
        ' the CanalEnvioMensaje6 lists: text 804 is at index 2 here and at index 1 there, and text
        ' 805 has no place here at all.
        frmMain.ComboBox21.Items.Clear()
        frmMain.ComboBox21.Items.AddRange(New Object() {mvarCadenasRecursos(848), mvarCadenasRecursos(803), mvarCadenasRecursos(804), mvarCadenasRecursos(849)})
        ' Index i maps to text 850 + i, so index 0 gives 850 and index 12 gives 862; SelectedIndex
        ' 13 or more has no entry. Text 850 is also position 0 of cboxFuncionalidad2puerto.
        frmMain.cmbtrnsMesAtraso.Items.Clear()
        ' Thirteen entries, 850 to 862, at positions 0 to 12. The same list fills eight combos:
        ' cmbtrnsMesAtraso, cmbtrnsMesAdelanto, cmbMesAdelantoHora, cmbMesAtrasoHora,
        ' cmbmmbMesAdelantoHora, cmbmmbMesAtrasoHora, ComboBox25 and ComboBox26.
        frmMain.cmbtrnsMesAtraso.Items.AddRange(New Object() {mvarCadenasRecursos(850), mvarCadenasRecursos(851), mvarCadenasRecursos(852), mvarCadenasRecursos(853), mvarCadenasRecursos(854), mvarCadenasRecursos(855), mvarCadenasRecursos(856), mvarCadenasRecursos(857), mvarCadenasRecursos(858), mvarCadenasRecursos(859), mvarCadenasRecursos(860), mvarCadenasRecursos(861), mvarCadenasRecursos(862)})
        frmMain.cmbtrnsMesAdelanto.Items.Clear()
        frmMain.cmbtrnsMesAdelanto.Items.AddRange(New Object() {mvarCadenasRecursos(850), mvarCadenasRecursos(851), mvarCadenasRecursos(852), mvarCadenasRecursos(853), mvarCadenasRecursos(854), mvarCadenasRecursos(855), mvarCadenasRecursos(856), mvarCadenasRecursos(857), mvarCadenasRecursos(858), mvarCadenasRecursos(859), mvarCadenasRecursos(860), mvarCadenasRecursos(861), mvarCadenasRecursos(862)})
        ' Eight fills of thirteen lookups each read 104 texts per call for this group. Each list
        ' is written out in full, so a change to the entries must be made on all eight lines for
        ' them to stay identical.
        frmMain.cmbMesAdelantoHora.Items.Clear()
        frmMain.cmbMesAdelantoHora.Items.AddRange(New Object() {mvarCadenasRecursos(850), mvarCadenasRecursos(851), mvarCadenasRecursos(852), mvarCadenasRecursos(853), mvarCadenasRecursos(854), mvarCadenasRecursos(855), mvarCadenasRecursos(856), mvarCadenasRecursos(857), mvarCadenasRecursos(858), mvarCadenasRecursos(859), mvarCadenasRecursos(860), mvarCadenasRecursos(861), mvarCadenasRecursos(862)})
        frmMain.cmbMesAtrasoHora.Items.Clear()
        frmMain.cmbMesAtrasoHora.Items.AddRange(New Object() {mvarCadenasRecursos(850), mvarCadenasRecursos(851), mvarCadenasRecursos(852), mvarCadenasRecursos(853), mvarCadenasRecursos(854), mvarCadenasRecursos(855), mvarCadenasRecursos(856), mvarCadenasRecursos(857), mvarCadenasRecursos(858), mvarCadenasRecursos(859), mvarCadenasRecursos(860), mvarCadenasRecursos(861), mvarCadenasRecursos(862)})
        frmMain.cmbmmbMesAdelantoHora.Items.Clear()
        frmMain.cmbmmbMesAdelantoHora.Items.AddRange(New Object() {mvarCadenasRecursos(850), mvarCadenasRecursos(851), mvarCadenasRecursos(852), mvarCadenasRecursos(853), mvarCadenasRecursos(854), mvarCadenasRecursos(855), mvarCadenasRecursos(856), mvarCadenasRecursos(857), mvarCadenasRecursos(858), mvarCadenasRecursos(859), mvarCadenasRecursos(860), mvarCadenasRecursos(861), mvarCadenasRecursos(862)})
        frmMain.cmbmmbMesAtrasoHora.Items.Clear()
        frmMain.cmbmmbMesAtrasoHora.Items.AddRange(New Object() {mvarCadenasRecursos(850), mvarCadenasRecursos(851), mvarCadenasRecursos(852), mvarCadenasRecursos(853), mvarCadenasRecursos(854), mvarCadenasRecursos(855), mvarCadenasRecursos(856), mvarCadenasRecursos(857), mvarCadenasRecursos(858), mvarCadenasRecursos(859), mvarCadenasRecursos(860), mvarCadenasRecursos(861), mvarCadenasRecursos(862)})
        frmMain.ComboBox25.Items.Clear()
        frmMain.ComboBox25.Items.AddRange(New Object() {mvarCadenasRecursos(850), mvarCadenasRecursos(851), mvarCadenasRecursos(852), mvarCadenasRecursos(853), mvarCadenasRecursos(854), mvarCadenasRecursos(855), mvarCadenasRecursos(856), mvarCadenasRecursos(857), mvarCadenasRecursos(858), mvarCadenasRecursos(859), mvarCadenasRecursos(860), mvarCadenasRecursos(861), mvarCadenasRecursos(862)})
        frmMain.ComboBox26.Items.Clear()
        frmMain.ComboBox26.Items.AddRange(New Object() {mvarCadenasRecursos(850), mvarCadenasRecursos(851), mvarCadenasRecursos(852), mvarCadenasRecursos(853), mvarCadenasRecursos(854), mvarCadenasRecursos(855), mvarCadenasRecursos(856), mvarCadenasRecursos(857), mvarCadenasRecursos(858), mvarCadenasRecursos(859), mvarCadenasRecursos(860), mvarCadenasRecursos(861), mvarCadenasRecursos(862)})
        ' Worked example: index 0 gives 850, as index 0 of the month lists does; index 1 gives
        ' 819, which is index 8 in the two Corriente lists; index 2 gives 863, which no other list
        ' uses. An index copied from a month list keeps its text only when it is 0.
        frmMain.cboxFuncionalidad2puerto.Items.Clear()
        ' Borrows 850 at position 0 and 819 at position 1 from other lists, with 863 at position
        ' 2. Editing text 850 or 819 therefore also changes this combo.
        frmMain.cboxFuncionalidad2puerto.Items.AddRange(New Object() {mvarCadenasRecursos(850), mvarCadenasRecursos(819), mvarCadenasRecursos(863)})
        ' Index to text: i from 0 to 16 gives 864 + i (16 gives 880); i from 17 to 22 gives 795 +
        ' i (17 gives 812, 22 gives 817); i from 23 to 29 gives 858 + i (23 gives 881, 29 gives
        ' 887). Texts 864 to 880 and 881 to 887 appear only in these 31 lists.
        frmMain.cmbAisMsg8_31.Items.Clear()
        ' Each list has thirty entries. Positions 0 to 16 hold 864 to 880, positions 17 to 22 hold
        ' 812 to 817, and positions 23 to 29 hold 881 to 887 (17 + 6 + 7 = 30). The middle block
        ' is the same set of texts used by the two Corriente lists, so editing any of texts 812 to
        ' 817 changes those lists and all of these at once. All 31 cmbAisMsg8 combos, suffixes 1
        ' to 31, get this exact list. They are filled in no numeric order, but each fill is
        ' independent, so the order has no effect on the result.
        frmMain.cmbAisMsg8_31.Items.AddRange(New Object() {mvarCadenasRecursos(864), mvarCadenasRecursos(865), mvarCadenasRecursos(866), mvarCadenasRecursos(867), mvarCadenasRecursos(868), mvarCadenasRecursos(869), mvarCadenasRecursos(870), mvarCadenasRecursos(871), mvarCadenasRecursos(872), mvarCadenasRecursos(873), mvarCadenasRecursos(874), mvarCadenasRecursos(875), mvarCadenasRecursos(876), mvarCadenasRecursos(877), mvarCadenasRecursos(878), mvarCadenasRecursos(879), mvarCadenasRecursos(880), mvarCadenasRecursos(812), mvarCadenasRecursos(813), mvarCadenasRecursos(814), mvarCadenasRecursos(815), mvarCadenasRecursos(816), mvarCadenasRecursos(817), mvarCadenasRecursos(881), mvarCadenasRecursos(882), mvarCadenasRecursos(883), mvarCadenasRecursos(884), mvarCadenasRecursos(885), mvarCadenasRecursos(886), mvarCadenasRecursos(887)})
        ' Thirty-one fills of thirty lookups each read 930 texts per call. Because the list is
        ' written out in full on every line, a change to its entries must be repeated in all 31
        ' statements, or the combos stop holding the same list.
        frmMain.cmbAisMsg8_24.Items.Clear()
        frmMain.cmbAisMsg8_24.Items.AddRange(New Object() {mvarCadenasRecursos(864), mvarCadenasRecursos(865), mvarCadenasRecursos(866), mvarCadenasRecursos(867), mvarCadenasRecursos(868), mvarCadenasRecursos(869), mvarCadenasRecursos(870), mvarCadenasRecursos(871), mvarCadenasRecursos(872), mvarCadenasRecursos(873), mvarCadenasRecursos(874), mvarCadenasRecursos(875), mvarCadenasRecursos(876), mvarCadenasRecursos(877), mvarCadenasRecursos(878), mvarCadenasRecursos(879), mvarCadenasRecursos(880), mvarCadenasRecursos(812), mvarCadenasRecursos(813), mvarCadenasRecursos(814), mvarCadenasRecursos(815), mvarCadenasRecursos(816), mvarCadenasRecursos(817), mvarCadenasRecursos(881), mvarCadenasRecursos(882), mvarCadenasRecursos(883), mvarCadenasRecursos(884), mvarCadenasRecursos(885), mvarCadenasRecursos(886), mvarCadenasRecursos(887)})
        frmMain.cmbAisMsg8_16.Items.Clear()
        frmMain.cmbAisMsg8_16.Items.AddRange(New Object() {mvarCadenasRecursos(864), mvarCadenasRecursos(865), mvarCadenasRecursos(866), mvarCadenasRecursos(867), mvarCadenasRecursos(868), mvarCadenasRecursos(869), mvarCadenasRecursos(870), mvarCadenasRecursos(871), mvarCadenasRecursos(872), mvarCadenasRecursos(873), mvarCadenasRecursos(874), mvarCadenasRecursos(875), mvarCadenasRecursos(876), mvarCadenasRecursos(877), mvarCadenasRecursos(878), mvarCadenasRecursos(879), mvarCadenasRecursos(880), mvarCadenasRecursos(812), mvarCadenasRecursos(813), mvarCadenasRecursos(814), mvarCadenasRecursos(815), mvarCadenasRecursos(816), mvarCadenasRecursos(817), mvarCadenasRecursos(881), mvarCadenasRecursos(882), mvarCadenasRecursos(883), mvarCadenasRecursos(884), mvarCadenasRecursos(885), mvarCadenasRecursos(886), mvarCadenasRecursos(887)})
        frmMain.cmbAisMsg8_8.Items.Clear()
        frmMain.cmbAisMsg8_8.Items.AddRange(New Object() {mvarCadenasRecursos(864), mvarCadenasRecursos(865), mvarCadenasRecursos(866), mvarCadenasRecursos(867), mvarCadenasRecursos(868), mvarCadenasRecursos(869), mvarCadenasRecursos(870), mvarCadenasRecursos(871), mvarCadenasRecursos(872), mvarCadenasRecursos(873), mvarCadenasRecursos(874), mvarCadenasRecursos(875), mvarCadenasRecursos(876), mvarCadenasRecursos(877), mvarCadenasRecursos(878), mvarCadenasRecursos(879), mvarCadenasRecursos(880), mvarCadenasRecursos(812), mvarCadenasRecursos(813), mvarCadenasRecursos(814), mvarCadenasRecursos(815), mvarCadenasRecursos(816), mvarCadenasRecursos(817), mvarCadenasRecursos(881), mvarCadenasRecursos(882), mvarCadenasRecursos(883), mvarCadenasRecursos(884), mvarCadenasRecursos(885), mvarCadenasRecursos(886), mvarCadenasRecursos(887)})
        frmMain.cmbAisMsg8_27.Items.Clear()
        frmMain.cmbAisMsg8_27.Items.AddRange(New Object() {mvarCadenasRecursos(864), mvarCadenasRecursos(865), mvarCadenasRecursos(866), mvarCadenasRecursos(867), mvarCadenasRecursos(868), mvarCadenasRecursos(869), mvarCadenasRecursos(870), mvarCadenasRecursos(871), mvarCadenasRecursos(872), mvarCadenasRecursos(873), mvarCadenasRecursos(874), mvarCadenasRecursos(875), mvarCadenasRecursos(876), mvarCadenasRecursos(877), mvarCadenasRecursos(878), mvarCadenasRecursos(879), mvarCadenasRecursos(880), mvarCadenasRecursos(812), mvarCadenasRecursos(813), mvarCadenasRecursos(814), mvarCadenasRecursos(815), mvarCadenasRecursos(816), mvarCadenasRecursos(817), mvarCadenasRecursos(881), mvarCadenasRecursos(882), mvarCadenasRecursos(883), mvarCadenasRecursos(884), mvarCadenasRecursos(885), mvarCadenasRecursos(886), mvarCadenasRecursos(887)})
        frmMain.cmbAisMsg8_20.Items.Clear()
        frmMain.cmbAisMsg8_20.Items.AddRange(New Object() {mvarCadenasRecursos(864), mvarCadenasRecursos(865), mvarCadenasRecursos(866), mvarCadenasRecursos(867), mvarCadenasRecursos(868), mvarCadenasRecursos(869), mvarCadenasRecursos(870), mvarCadenasRecursos(871), mvarCadenasRecursos(872), mvarCadenasRecursos(873), mvarCadenasRecursos(874), mvarCadenasRecursos(875), mvarCadenasRecursos(876), mvarCadenasRecursos(877), mvarCadenasRecursos(878), mvarCadenasRecursos(879), mvarCadenasRecursos(880), mvarCadenasRecursos(812), mvarCadenasRecursos(813), mvarCadenasRecursos(814), mvarCadenasRecursos(815), mvarCadenasRecursos(816), mvarCadenasRecursos(817), mvarCadenasRecursos(881), mvarCadenasRecursos(882), mvarCadenasRecursos(883), mvarCadenasRecursos(884), mvarCadenasRecursos(885), mvarCadenasRecursos(886), mvarCadenasRecursos(887)})
        frmMain.cmbAisMsg8_12.Items.Clear()
        frmMain.cmbAisMsg8_12.Items.AddRange(New Object() {mvarCadenasRecursos(864), mvarCadenasRecursos(865), mvarCadenasRecursos(866), mvarCadenasRecursos(867), mvarCadenasRecursos(868), mvarCadenasRecursos(869), mvarCadenasRecursos(870), mvarCadenasRecursos(871), mvarCadenasRecursos(872), mvarCadenasRecursos(873), mvarCadenasRecursos(874), mvarCadenasRecursos(875), mvarCadenasRecursos(876), mvarCadenasRecursos(877), mvarCadenasRecursos(878), mvarCadenasRecursos(879), mvarCadenasRecursos(880), mvarCadenasRecursos(812), mvarCadenasRecursos(813), mvarCadenasRecursos(814), mvarCadenasRecursos(815), mvarCadenasRecursos(816), mvarCadenasRecursos(817), mvarCadenasRecursos(881), mvarCadenasRecursos(882), mvarCadenasRecursos(883), mvarCadenasRecursos(884), mvarCadenasRecursos(885), mvarCadenasRecursos(886), mvarCadenasRecursos(887)})
        ' The middle block stops at 817, while the Corriente lists go on to 818 and 819 at their
        ' positions 7 and 8. Those two texts therefore have no position in any cmbAisMsg8 combo.
        frmMain.cmbAisMsg8_4.Items.Clear()
        frmMain.cmbAisMsg8_4.Items.AddRange(New Object() {mvarCadenasRecursos(864), mvarCadenasRecursos(865), mvarCadenasRecursos(866), mvarCadenasRecursos(867), mvarCadenasRecursos(868), mvarCadenasRecursos(869), mvarCadenasRecursos(870), mvarCadenasRecursos(871), mvarCadenasRecursos(872), mvarCadenasRecursos(873), mvarCadenasRecursos(874), mvarCadenasRecursos(875), mvarCadenasRecursos(876), mvarCadenasRecursos(877), mvarCadenasRecursos(878), mvarCadenasRecursos(879), mvarCadenasRecursos(880), mvarCadenasRecursos(812), mvarCadenasRecursos(813), mvarCadenasRecursos(814), mvarCadenasRecursos(815), mvarCadenasRecursos(816), mvarCadenasRecursos(817), mvarCadenasRecursos(881), mvarCadenasRecursos(882), mvarCadenasRecursos(883), mvarCadenasRecursos(884), mvarCadenasRecursos(885), mvarCadenasRecursos(886), mvarCadenasRecursos(887)})
        frmMain.cmbAisMsg8_30.Items.Clear()
        frmMain.cmbAisMsg8_30.Items.AddRange(New Object() {mvarCadenasRecursos(864), mvarCadenasRecursos(865), mvarCadenasRecursos(866), mvarCadenasRecursos(867), mvarCadenasRecursos(868), mvarCadenasRecursos(869), mvarCadenasRecursos(870), mvarCadenasRecursos(871), mvarCadenasRecursos(872), mvarCadenasRecursos(873), mvarCadenasRecursos(874), mvarCadenasRecursos(875), mvarCadenasRecursos(876), mvarCadenasRecursos(877), mvarCadenasRecursos(878), mvarCadenasRecursos(879), mvarCadenasRecursos(880), mvarCadenasRecursos(812), mvarCadenasRecursos(813), mvarCadenasRecursos(814), mvarCadenasRecursos(815), mvarCadenasRecursos(816), mvarCadenasRecursos(817), mvarCadenasRecursos(881), mvarCadenasRecursos(882), mvarCadenasRecursos(883), mvarCadenasRecursos(884), mvarCadenasRecursos(885), mvarCadenasRecursos(886), mvarCadenasRecursos(887)})
        frmMain.cmbAisMsg8_23.Items.Clear()
        frmMain.cmbAisMsg8_23.Items.AddRange(New Object() {mvarCadenasRecursos(864), mvarCadenasRecursos(865), mvarCadenasRecursos(866), mvarCadenasRecursos(867), mvarCadenasRecursos(868), mvarCadenasRecursos(869), mvarCadenasRecursos(870), mvarCadenasRecursos(871), mvarCadenasRecursos(872), mvarCadenasRecursos(873), mvarCadenasRecursos(874), mvarCadenasRecursos(875), mvarCadenasRecursos(876), mvarCadenasRecursos(877), mvarCadenasRecursos(878), mvarCadenasRecursos(879), mvarCadenasRecursos(880), mvarCadenasRecursos(812), mvarCadenasRecursos(813), mvarCadenasRecursos(814), mvarCadenasRecursos(815), mvarCadenasRecursos(816), mvarCadenasRecursos(817), mvarCadenasRecursos(881), mvarCadenasRecursos(882), mvarCadenasRecursos(883), mvarCadenasRecursos(884), mvarCadenasRecursos(885), mvarCadenasRecursos(886), mvarCadenasRecursos(887)})
        frmMain.cmbAisMsg8_15.Items.Clear()
        frmMain.cmbAisMsg8_15.Items.AddRange(New Object() {mvarCadenasRecursos(864), mvarCadenasRecursos(865), mvarCadenasRecursos(866), mvarCadenasRecursos(867), mvarCadenasRecursos(868), mvarCadenasRecursos(869), mvarCadenasRecursos(870), mvarCadenasRecursos(871), mvarCadenasRecursos(872), mvarCadenasRecursos(873), mvarCadenasRecursos(874), mvarCadenasRecursos(875), mvarCadenasRecursos(876), mvarCadenasRecursos(877), mvarCadenasRecursos(878), mvarCadenasRecursos(879), mvarCadenasRecursos(880), mvarCadenasRecursos(812), mvarCadenasRecursos(813), mvarCadenasRecursos(814), mvarCadenasRecursos(815), mvarCadenasRecursos(816), mvarCadenasRecursos(817), mvarCadenasRecursos(881), mvarCadenasRecursos(882), mvarCadenasRecursos(883), mvarCadenasRecursos(884), mvarCadenasRecursos(885), mvarCadenasRecursos(886), mvarCadenasRecursos(887)})
        ' The texts 812 to 817 sit at positions 17 to 22 here but at positions 1 to 6 in the
        ' Corriente lists, an offset of 16. Worked example: Corriente index 3 gives 814, and so
        ' does index 19 here (3 + 16); index 3 here gives 867 instead.
        frmMain.cmbAisMsg8_7.Items.Clear()
        frmMain.cmbAisMsg8_7.Items.AddRange(New Object() {mvarCadenasRecursos(864), mvarCadenasRecursos(865), mvarCadenasRecursos(866), mvarCadenasRecursos(867), mvarCadenasRecursos(868), mvarCadenasRecursos(869), mvarCadenasRecursos(870), mvarCadenasRecursos(871), mvarCadenasRecursos(872), mvarCadenasRecursos(873), mvarCadenasRecursos(874), mvarCadenasRecursos(875), mvarCadenasRecursos(876), mvarCadenasRecursos(877), mvarCadenasRecursos(878), mvarCadenasRecursos(879), mvarCadenasRecursos(880), mvarCadenasRecursos(812), mvarCadenasRecursos(813), mvarCadenasRecursos(814), mvarCadenasRecursos(815), mvarCadenasRecursos(816), mvarCadenasRecursos(817), mvarCadenasRecursos(881), mvarCadenasRecursos(882), mvarCadenasRecursos(883), mvarCadenasRecursos(884), mvarCadenasRecursos(885), mvarCadenasRecursos(886), mvarCadenasRecursos(887)})
        frmMain.cmbAisMsg8_26.Items.Clear()
        frmMain.cmbAisMsg8_26.Items.AddRange(New Object() {mvarCadenasRecursos(864), mvarCadenasRecursos(865), mvarCadenasRecursos(866), mvarCadenasRecursos(867), mvarCadenasRecursos(868), mvarCadenasRecursos(869), mvarCadenasRecursos(870), mvarCadenasRecursos(871), mvarCadenasRecursos(872), mvarCadenasRecursos(873), mvarCadenasRecursos(874), mvarCadenasRecursos(875), mvarCadenasRecursos(876), mvarCadenasRecursos(877), mvarCadenasRecursos(878), mvarCadenasRecursos(879), mvarCadenasRecursos(880), mvarCadenasRecursos(812), mvarCadenasRecursos(813), mvarCadenasRecursos(814), mvarCadenasRecursos(815), mvarCadenasRecursos(816), mvarCadenasRecursos(817), mvarCadenasRecursos(881), mvarCadenasRecursos(882), mvarCadenasRecursos(883), mvarCadenasRecursos(884), mvarCadenasRecursos(885), mvarCadenasRecursos(886), mvarCadenasRecursos(887)})
        frmMain.cmbAisMsg8_19.Items.Clear()
        frmMain.cmbAisMsg8_19.Items.AddRange(New Object() {mvarCadenasRecursos(864), mvarCadenasRecursos(865), mvarCadenasRecursos(866), mvarCadenasRecursos(867), mvarCadenasRecursos(868), mvarCadenasRecursos(869), mvarCadenasRecursos(870), mvarCadenasRecursos(871), mvarCadenasRecursos(872), mvarCadenasRecursos(873), mvarCadenasRecursos(874), mvarCadenasRecursos(875), mvarCadenasRecursos(876), mvarCadenasRecursos(877), mvarCadenasRecursos(878), mvarCadenasRecursos(879), mvarCadenasRecursos(880), mvarCadenasRecursos(812), mvarCadenasRecursos(813), mvarCadenasRecursos(814), mvarCadenasRecursos(815), mvarCadenasRecursos(816), mvarCadenasRecursos(817), mvarCadenasRecursos(881), mvarCadenasRecursos(882), mvarCadenasRecursos(883), mvarCadenasRecursos(884), mvarCadenasRecursos(885), mvarCadenasRecursos(886), mvarCadenasRecursos(887)})
        frmMain.cmbAisMsg8_11.Items.Clear()
        frmMain.cmbAisMsg8_11.Items.AddRange(New Object() {mvarCadenasRecursos(864), mvarCadenasRecursos(865), mvarCadenasRecursos(866), mvarCadenasRecursos(867), mvarCadenasRecursos(868), mvarCadenasRecursos(869), mvarCadenasRecursos(870), mvarCadenasRecursos(871), mvarCadenasRecursos(872), mvarCadenasRecursos(873), mvarCadenasRecursos(874), mvarCadenasRecursos(875), mvarCadenasRecursos(876), mvarCadenasRecursos(877), mvarCadenasRecursos(878), mvarCadenasRecursos(879), mvarCadenasRecursos(880), mvarCadenasRecursos(812), mvarCadenasRecursos(813), mvarCadenasRecursos(814), mvarCadenasRecursos(815), mvarCadenasRecursos(816), mvarCadenasRecursos(817), mvarCadenasRecursos(881), mvarCadenasRecursos(882), mvarCadenasRecursos(883), mvarCadenasRecursos(884), mvarCadenasRecursos(885), mvarCadenasRecursos(886), mvarCadenasRecursos(887)})
        frmMain.cmbAisMsg8_3.Items.Clear()
        frmMain.cmbAisMsg8_3.Items.AddRange(New Object() {mvarCadenasRecursos(864), mvarCadenasRecursos(865), mvarCadenasRecursos(866), mvarCadenasRecursos(867), mvarCadenasRecursos(868), mvarCadenasRecursos(869), mvarCadenasRecursos(870), mvarCadenasRecursos(871), mvarCadenasRecursos(872), mvarCadenasRecursos(873), mvarCadenasRecursos(874), mvarCadenasRecursos(875), mvarCadenasRecursos(876), mvarCadenasRecursos(877), mvarCadenasRecursos(878), mvarCadenasRecursos(879), mvarCadenasRecursos(880), mvarCadenasRecursos(812), mvarCadenasRecursos(813), mvarCadenasRecursos(814), mvarCadenasRecursos(815), mvarCadenasRecursos(816), mvarCadenasRecursos(817), mvarCadenasRecursos(881), mvarCadenasRecursos(882), mvarCadenasRecursos(883), mvarCadenasRecursos(884), mvarCadenasRecursos(885), mvarCadenasRecursos(886), mvarCadenasRecursos(887)})
        frmMain.cmbAisMsg8_29.Items.Clear()
        frmMain.cmbAisMsg8_29.Items.AddRange(New Object() {mvarCadenasRecursos(864), mvarCadenasRecursos(865), mvarCadenasRecursos(866), mvarCadenasRecursos(867), mvarCadenasRecursos(868), mvarCadenasRecursos(869), mvarCadenasRecursos(870), mvarCadenasRecursos(871), mvarCadenasRecursos(872), mvarCadenasRecursos(873), mvarCadenasRecursos(874), mvarCadenasRecursos(875), mvarCadenasRecursos(876), mvarCadenasRecursos(877), mvarCadenasRecursos(878), mvarCadenasRecursos(879), mvarCadenasRecursos(880), mvarCadenasRecursos(812), mvarCadenasRecursos(813), mvarCadenasRecursos(814), mvarCadenasRecursos(815), mvarCadenasRecursos(816), mvarCadenasRecursos(817), mvarCadenasRecursos(881), mvarCadenasRecursos(882), mvarCadenasRecursos(883), mvarCadenasRecursos(884), mvarCadenasRecursos(885), mvarCadenasRecursos(886), mvarCadenasRecursos(887)})
        frmMain.cmbAisMsg8_22.Items.Clear()
        frmMain.cmbAisMsg8_22.Items.AddRange(New Object() {mvarCadenasRecursos(864), mvarCadenasRecursos(865), mvarCadenasRecursos(866), mvarCadenasRecursos(867), mvarCadenasRecursos(868), mvarCadenasRecursos(869), mvarCadenasRecursos(870), mvarCadenasRecursos(871), mvarCadenasRecursos(872), mvarCadenasRecursos(873), mvarCadenasRecursos(874), mvarCadenasRecursos(875), mvarCadenasRecursos(876), mvarCadenasRecursos(877), mvarCadenasRecursos(878), mvarCadenasRecursos(879), mvarCadenasRecursos(880), mvarCadenasRecursos(812), mvarCadenasRecursos(813), mvarCadenasRecursos(814), mvarCadenasRecursos(815), mvarCadenasRecursos(816), mvarCadenasRecursos(817), mvarCadenasRecursos(881), mvarCadenasRecursos(882), mvarCadenasRecursos(883), mvarCadenasRecursos(884), mvarCadenasRecursos(885), mvarCadenasRecursos(886), mvarCadenasRecursos(887)})
        frmMain.cmbAisMsg8_14.Items.Clear()
        frmMain.cmbAisMsg8_14.Items.AddRange(New Object() {mvarCadenasRecursos(864), mvarCadenasRecursos(865), mvarCadenasRecursos(866), mvarCadenasRecursos(867), mvarCadenasRecursos(868), mvarCadenasRecursos(869), mvarCadenasRecursos(870), mvarCadenasRecursos(871), mvarCadenasRecursos(872), mvarCadenasRecursos(873), mvarCadenasRecursos(874), mvarCadenasRecursos(875), mvarCadenasRecursos(876), mvarCadenasRecursos(877), mvarCadenasRecursos(878), mvarCadenasRecursos(879), mvarCadenasRecursos(880), mvarCadenasRecursos(812), mvarCadenasRecursos(813), mvarCadenasRecursos(814), mvarCadenasRecursos(815), mvarCadenasRecursos(816), mvarCadenasRecursos(817), mvarCadenasRecursos(881), mvarCadenasRecursos(882), mvarCadenasRecursos(883), mvarCadenasRecursos(884), mvarCadenasRecursos(885), mvarCadenasRecursos(886), mvarCadenasRecursos(887)})
        frmMain.cmbAisMsg8_6.Items.Clear()
        frmMain.cmbAisMsg8_6.Items.AddRange(New Object() {mvarCadenasRecursos(864), mvarCadenasRecursos(865), mvarCadenasRecursos(866), mvarCadenasRecursos(867), mvarCadenasRecursos(868), mvarCadenasRecursos(869), mvarCadenasRecursos(870), mvarCadenasRecursos(871), mvarCadenasRecursos(872), mvarCadenasRecursos(873), mvarCadenasRecursos(874), mvarCadenasRecursos(875), mvarCadenasRecursos(876), mvarCadenasRecursos(877), mvarCadenasRecursos(878), mvarCadenasRecursos(879), mvarCadenasRecursos(880), mvarCadenasRecursos(812), mvarCadenasRecursos(813), mvarCadenasRecursos(814), mvarCadenasRecursos(815), mvarCadenasRecursos(816), mvarCadenasRecursos(817), mvarCadenasRecursos(881), mvarCadenasRecursos(882), mvarCadenasRecursos(883), mvarCadenasRecursos(884), mvarCadenasRecursos(885), mvarCadenasRecursos(886), mvarCadenasRecursos(887)})
        ' Each cmbAisMsg8 combo has thirty positions, 0 to 29; assigning SelectedIndex 30 or more
        ' raises an out-of-range error in the calling code.
        frmMain.cmbAisMsg8_25.Items.Clear()
        frmMain.cmbAisMsg8_25.Items.AddRange(New Object() {mvarCadenasRecursos(864), mvarCadenasRecursos(865), mvarCadenasRecursos(866), mvarCadenasRecursos(867), mvarCadenasRecursos(868), mvarCadenasRecursos(869), mvarCadenasRecursos(870), mvarCadenasRecursos(871), mvarCadenasRecursos(872), mvarCadenasRecursos(873), mvarCadenasRecursos(874), mvarCadenasRecursos(875), mvarCadenasRecursos(876), mvarCadenasRecursos(877), mvarCadenasRecursos(878), mvarCadenasRecursos(879), mvarCadenasRecursos(880), mvarCadenasRecursos(812), mvarCadenasRecursos(813), mvarCadenasRecursos(814), mvarCadenasRecursos(815), mvarCadenasRecursos(816), mvarCadenasRecursos(817), mvarCadenasRecursos(881), mvarCadenasRecursos(882), mvarCadenasRecursos(883), mvarCadenasRecursos(884), mvarCadenasRecursos(885), mvarCadenasRecursos(886), mvarCadenasRecursos(887)})
        frmMain.cmbAisMsg8_18.Items.Clear()
        frmMain.cmbAisMsg8_18.Items.AddRange(New Object() {mvarCadenasRecursos(864), mvarCadenasRecursos(865), mvarCadenasRecursos(866), mvarCadenasRecursos(867), mvarCadenasRecursos(868), mvarCadenasRecursos(869), mvarCadenasRecursos(870), mvarCadenasRecursos(871), mvarCadenasRecursos(872), mvarCadenasRecursos(873), mvarCadenasRecursos(874), mvarCadenasRecursos(875), mvarCadenasRecursos(876), mvarCadenasRecursos(877), mvarCadenasRecursos(878), mvarCadenasRecursos(879), mvarCadenasRecursos(880), mvarCadenasRecursos(812), mvarCadenasRecursos(813), mvarCadenasRecursos(814), mvarCadenasRecursos(815), mvarCadenasRecursos(816), mvarCadenasRecursos(817), mvarCadenasRecursos(881), mvarCadenasRecursos(882), mvarCadenasRecursos(883), mvarCadenasRecursos(884), mvarCadenasRecursos(885), mvarCadenasRecursos(886), mvarCadenasRecursos(887)})
        frmMain.cmbAisMsg8_10.Items.Clear()
        frmMain.cmbAisMsg8_10.Items.AddRange(New Object() {mvarCadenasRecursos(864), mvarCadenasRecursos(865), mvarCadenasRecursos(866), mvarCadenasRecursos(867), mvarCadenasRecursos(868), mvarCadenasRecursos(869), mvarCadenasRecursos(870), mvarCadenasRecursos(871), mvarCadenasRecursos(872), mvarCadenasRecursos(873), mvarCadenasRecursos(874), mvarCadenasRecursos(875), mvarCadenasRecursos(876), mvarCadenasRecursos(877), mvarCadenasRecursos(878), mvarCadenasRecursos(879), mvarCadenasRecursos(880), mvarCadenasRecursos(812), mvarCadenasRecursos(813), mvarCadenasRecursos(814), mvarCadenasRecursos(815), mvarCadenasRecursos(816), mvarCadenasRecursos(817), mvarCadenasRecursos(881), mvarCadenasRecursos(882), mvarCadenasRecursos(883), mvarCadenasRecursos(884), mvarCadenasRecursos(885), mvarCadenasRecursos(886), mvarCadenasRecursos(887)})
        frmMain.cmbAisMsg8_28.Items.Clear()
        frmMain.cmbAisMsg8_28.Items.AddRange(New Object() {mvarCadenasRecursos(864), mvarCadenasRecursos(865), mvarCadenasRecursos(866), mvarCadenasRecursos(867), mvarCadenasRecursos(868), mvarCadenasRecursos(869), mvarCadenasRecursos(870), mvarCadenasRecursos(871), mvarCadenasRecursos(872), mvarCadenasRecursos(873), mvarCadenasRecursos(874), mvarCadenasRecursos(875), mvarCadenasRecursos(876), mvarCadenasRecursos(877), mvarCadenasRecursos(878), mvarCadenasRecursos(879), mvarCadenasRecursos(880), mvarCadenasRecursos(812), mvarCadenasRecursos(813), mvarCadenasRecursos(814), mvarCadenasRecursos(815), mvarCadenasRecursos(816), mvarCadenasRecursos(817), mvarCadenasRecursos(881), mvarCadenasRecursos(882), mvarCadenasRecursos(883), mvarCadenasRecursos(884), mvarCadenasRecursos(885), mvarCadenasRecursos(886), mvarCadenasRecursos(887)})
        frmMain.cmbAisMsg8_2.Items.Clear()
        frmMain.cmbAisMsg8_2.Items.AddRange(New Object() {mvarCadenasRecursos(864), mvarCadenasRecursos(865), mvarCadenasRecursos(866), mvarCadenasRecursos(867), mvarCadenasRecursos(868), mvarCadenasRecursos(869), mvarCadenasRecursos(870), mvarCadenasRecursos(871), mvarCadenasRecursos(872), mvarCadenasRecursos(873), mvarCadenasRecursos(874), mvarCadenasRecursos(875), mvarCadenasRecursos(876), mvarCadenasRecursos(877), mvarCadenasRecursos(878), mvarCadenasRecursos(879), mvarCadenasRecursos(880), mvarCadenasRecursos(812), mvarCadenasRecursos(813), mvarCadenasRecursos(814), mvarCadenasRecursos(815), mvarCadenasRecursos(816), mvarCadenasRecursos(817), mvarCadenasRecursos(881), mvarCadenasRecursos(882), mvarCadenasRecursos(883), mvarCadenasRecursos(884), mvarCadenasRecursos(885), mvarCadenasRecursos(886), mvarCadenasRecursos(887)})
        frmMain.cmbAisMsg8_21.Items.Clear()
        frmMain.cmbAisMsg8_21.Items.AddRange(New Object() {mvarCadenasRecursos(864), mvarCadenasRecursos(865), mvarCadenasRecursos(866), mvarCadenasRecursos(867), mvarCadenasRecursos(868), mvarCadenasRecursos(869), mvarCadenasRecursos(870), mvarCadenasRecursos(871), mvarCadenasRecursos(872), mvarCadenasRecursos(873), mvarCadenasRecursos(874), mvarCadenasRecursos(875), mvarCadenasRecursos(876), mvarCadenasRecursos(877), mvarCadenasRecursos(878), mvarCadenasRecursos(879), mvarCadenasRecursos(880), mvarCadenasRecursos(812), mvarCadenasRecursos(813), mvarCadenasRecursos(814), mvarCadenasRecursos(815), mvarCadenasRecursos(816), mvarCadenasRecursos(817), mvarCadenasRecursos(881), mvarCadenasRecursos(882), mvarCadenasRecursos(883), mvarCadenasRecursos(884), mvarCadenasRecursos(885), mvarCadenasRecursos(886), mvarCadenasRecursos(887)})
        frmMain.cmbAisMsg8_13.Items.Clear()
        frmMain.cmbAisMsg8_13.Items.AddRange(New Object() {mvarCadenasRecursos(864), mvarCadenasRecursos(865), mvarCadenasRecursos(866), mvarCadenasRecursos(867), mvarCadenasRecursos(868), mvarCadenasRecursos(869), mvarCadenasRecursos(870), mvarCadenasRecursos(871), mvarCadenasRecursos(872), mvarCadenasRecursos(873), mvarCadenasRecursos(874), mvarCadenasRecursos(875), mvarCadenasRecursos(876), mvarCadenasRecursos(877), mvarCadenasRecursos(878), mvarCadenasRecursos(879), mvarCadenasRecursos(880), mvarCadenasRecursos(812), mvarCadenasRecursos(813), mvarCadenasRecursos(814), mvarCadenasRecursos(815), mvarCadenasRecursos(816), mvarCadenasRecursos(817), mvarCadenasRecursos(881), mvarCadenasRecursos(882), mvarCadenasRecursos(883), mvarCadenasRecursos(884), mvarCadenasRecursos(885), mvarCadenasRecursos(886), mvarCadenasRecursos(887)})
        frmMain.cmbAisMsg8_5.Items.Clear()
        frmMain.cmbAisMsg8_5.Items.AddRange(New Object() {mvarCadenasRecursos(864), mvarCadenasRecursos(865), mvarCadenasRecursos(866), mvarCadenasRecursos(867), mvarCadenasRecursos(868), mvarCadenasRecursos(869), mvarCadenasRecursos(870), mvarCadenasRecursos(871), mvarCadenasRecursos(872), mvarCadenasRecursos(873), mvarCadenasRecursos(874), mvarCadenasRecursos(875), mvarCadenasRecursos(876), mvarCadenasRecursos(877), mvarCadenasRecursos(878), mvarCadenasRecursos(879), mvarCadenasRecursos(880), mvarCadenasRecursos(812), mvarCadenasRecursos(813), mvarCadenasRecursos(814), mvarCadenasRecursos(815), mvarCadenasRecursos(816), mvarCadenasRecursos(817), mvarCadenasRecursos(881), mvarCadenasRecursos(882), mvarCadenasRecursos(883), mvarCadenasRecursos(884), mvarCadenasRecursos(885), mvarCadenasRecursos(886), mvarCadenasRecursos(887)})
        frmMain.cmbAisMsg8_17.Items.Clear()
        frmMain.cmbAisMsg8_17.Items.AddRange(New Object() {mvarCadenasRecursos(864), mvarCadenasRecursos(865), mvarCadenasRecursos(866), mvarCadenasRecursos(867), mvarCadenasRecursos(868), mvarCadenasRecursos(869), mvarCadenasRecursos(870), mvarCadenasRecursos(871), mvarCadenasRecursos(872), mvarCadenasRecursos(873), mvarCadenasRecursos(874), mvarCadenasRecursos(875), mvarCadenasRecursos(876), mvarCadenasRecursos(877), mvarCadenasRecursos(878), mvarCadenasRecursos(879), mvarCadenasRecursos(880), mvarCadenasRecursos(812), mvarCadenasRecursos(813), mvarCadenasRecursos(814), mvarCadenasRecursos(815), mvarCadenasRecursos(816), mvarCadenasRecursos(817), mvarCadenasRecursos(881), mvarCadenasRecursos(882), mvarCadenasRecursos(883), mvarCadenasRecursos(884), mvarCadenasRecursos(885), mvarCadenasRecursos(886), mvarCadenasRecursos(887)})
        frmMain.cmbAisMsg8_9.Items.Clear()
        frmMain.cmbAisMsg8_9.Items.AddRange(New Object() {mvarCadenasRecursos(864), mvarCadenasRecursos(865), mvarCadenasRecursos(866), mvarCadenasRecursos(867), mvarCadenasRecursos(868), mvarCadenasRecursos(869), mvarCadenasRecursos(870), mvarCadenasRecursos(871), mvarCadenasRecursos(872), mvarCadenasRecursos(873), mvarCadenasRecursos(874), mvarCadenasRecursos(875), mvarCadenasRecursos(876), mvarCadenasRecursos(877), mvarCadenasRecursos(878), mvarCadenasRecursos(879), mvarCadenasRecursos(880), mvarCadenasRecursos(812), mvarCadenasRecursos(813), mvarCadenasRecursos(814), mvarCadenasRecursos(815), mvarCadenasRecursos(816), mvarCadenasRecursos(817), mvarCadenasRecursos(881), mvarCadenasRecursos(882), mvarCadenasRecursos(883), mvarCadenasRecursos(884), mvarCadenasRecursos(885), mvarCadenasRecursos(886), mvarCadenasRecursos(887)})
        frmMain.cmbAisMsg8_1.Items.Clear()
        frmMain.cmbAisMsg8_1.Items.AddRange(New Object() {mvarCadenasRecursos(864), mvarCadenasRecursos(865), mvarCadenasRecursos(866), mvarCadenasRecursos(867), mvarCadenasRecursos(868), mvarCadenasRecursos(869), mvarCadenasRecursos(870), mvarCadenasRecursos(871), mvarCadenasRecursos(872), mvarCadenasRecursos(873), mvarCadenasRecursos(874), mvarCadenasRecursos(875), mvarCadenasRecursos(876), mvarCadenasRecursos(877), mvarCadenasRecursos(878), mvarCadenasRecursos(879), mvarCadenasRecursos(880), mvarCadenasRecursos(812), mvarCadenasRecursos(813), mvarCadenasRecursos(814), mvarCadenasRecursos(815), mvarCadenasRecursos(816), mvarCadenasRecursos(817), mvarCadenasRecursos(881), mvarCadenasRecursos(882), mvarCadenasRecursos(883), mvarCadenasRecursos(884), mvarCadenasRecursos(885), mvarCadenasRecursos(886), mvarCadenasRecursos(887)})
        ' Worked example: index 0 gives 888 and index 8 gives 819. Text 888 appears in this combo
        ' only, and text 818 is shared with cmbmmbCorrienteBaliza alone.
        frmMain.cmbmmbCorrientePanelSolar.Items.Clear()
        ' Same length as cmbmmbCorrienteBaliza, with 888 instead of 811 at position 0. Indexes 1
        ' to 8 select the same text in both lists, and index 0 does not.
        frmMain.cmbmmbCorrientePanelSolar.Items.AddRange(New Object() {mvarCadenasRecursos(888), mvarCadenasRecursos(812), mvarCadenasRecursos(813), mvarCadenasRecursos(814), mvarCadenasRecursos(815), mvarCadenasRecursos(816), mvarCadenasRecursos(817), mvarCadenasRecursos(818), mvarCadenasRecursos(819)})
        ' Index 0 gives 889 and index 1 gives 890 in both combos; neither text appears in any
        ' other list.
        frmMain.cboxBalizaEmergencia.Items.Clear()
        ' The pair 889 and 890 is shared by cboxBalizaEmergencia and cboxSincronismo.
        frmMain.cboxBalizaEmergencia.Items.AddRange(New Object() {mvarCadenasRecursos(889), mvarCadenasRecursos(890)})
        frmMain.cboxSincronismo.Items.Clear()
        frmMain.cboxSincronismo.Items.AddRange(New Object() {mvarCadenasRecursos(889), mvarCadenasRecursos(890)})
        ' Texts 892 and 893 appear only in this combo. Worked example: index 1 shows 892 here but
        ' 894 in cboxModoBajoConsumo, so a number saved from one and restored into the other
        ' changes the shown text except at index 0.
        frmMain.cmbtrnsModoBajoConsumo.Items.Clear()
        ' This list shares only its first text, 891, with the other ModoBajoConsumo lists. Its
        ' positions 1 and 2 hold 892 and 893, while the others hold 894 and 895, so the same index
        ' does not give the same text across them.
        frmMain.cmbtrnsModoBajoConsumo.Items.AddRange(New Object() {mvarCadenasRecursos(891), mvarCadenasRecursos(892), mvarCadenasRecursos(893)})
        ' Index 0 gives 891, index 1 gives 894 and index 2 gives 895 in all five lists, so any
        ' index from 0 to 2 moves among them with the same text.
        frmMain.cboxModoBajoConsumo.Items.Clear()
        ' The texts 891, 894 and 895, in this order, fill five combos: cboxModoBajoConsumo,
        ' cmbmmbModoBajoConsumo, ComboBox1, ComboBox8 and ComboBox18.
        frmMain.cboxModoBajoConsumo.Items.AddRange(New Object() {mvarCadenasRecursos(891), mvarCadenasRecursos(894), mvarCadenasRecursos(895)})
        frmMain.cmbmmbModoBajoConsumo.Items.Clear()
        frmMain.cmbmmbModoBajoConsumo.Items.AddRange(New Object() {mvarCadenasRecursos(891), mvarCadenasRecursos(894), mvarCadenasRecursos(895)})
        frmMain.ComboBox1.Items.Clear()
        frmMain.ComboBox1.Items.AddRange(New Object() {mvarCadenasRecursos(891), mvarCadenasRecursos(894), mvarCadenasRecursos(895)})
        frmMain.ComboBox8.Items.Clear()
        frmMain.ComboBox8.Items.AddRange(New Object() {mvarCadenasRecursos(891), mvarCadenasRecursos(894), mvarCadenasRecursos(895)})
        frmMain.ComboBox18.Items.Clear()
        frmMain.ComboBox18.Items.AddRange(New Object() {mvarCadenasRecursos(891), mvarCadenasRecursos(894), mvarCadenasRecursos(895)})
        ' Index 0 gives 896 and index 1 gives 897 in each of the five lists; no other list uses
        ' these two texts.
        frmMain.cboxCriterioAsociacion.Items.Clear()
        ' The pair 896 and 897 fills five combos: cboxCriterioAsociacion,
        ' cmbmmbCriterioAsociacion, ComboBox2, ComboBox9 and ComboBox14.
        frmMain.cboxCriterioAsociacion.Items.AddRange(New Object() {mvarCadenasRecursos(896), mvarCadenasRecursos(897)})
        frmMain.cmbmmbCriterioAsociacion.Items.Clear()
        frmMain.cmbmmbCriterioAsociacion.Items.AddRange(New Object() {mvarCadenasRecursos(896), mvarCadenasRecursos(897)})
        frmMain.ComboBox2.Items.Clear()
        frmMain.ComboBox2.Items.AddRange(New Object() {mvarCadenasRecursos(896), mvarCadenasRecursos(897)})
        frmMain.ComboBox9.Items.Clear()
        frmMain.ComboBox9.Items.AddRange(New Object() {mvarCadenasRecursos(896), mvarCadenasRecursos(897)})
        frmMain.ComboBox14.Items.Clear()
        frmMain.ComboBox14.Items.AddRange(New Object() {mvarCadenasRecursos(896), mvarCadenasRecursos(897)})
        ' Index 0 gives 898 and index 1 gives 899; with two positions, SelectedIndex can only be 0
        ' or 1 here.
        frmMain.cmbTipoDispositivoRadiocraft.Items.Clear()
        ' Two texts, 898 and 899, used by no other list in this routine.
        frmMain.cmbTipoDispositivoRadiocraft.Items.AddRange(New Object() {mvarCadenasRecursos(898), mvarCadenasRecursos(899)})
        ' Index 0 gives 900 and index 1 gives 901 in both this combo and ComboBox5; no other list
        ' uses them.
        frmMain.cboxFuncionalidadExterna.Items.Clear()
        ' Texts 900 and 901 are shared with ComboBox5, in the same order.
        frmMain.cboxFuncionalidadExterna.Items.AddRange(New Object() {mvarCadenasRecursos(900), mvarCadenasRecursos(901)})
        frmMain.ComboBox5.Items.Clear()
        frmMain.ComboBox5.Items.AddRange(New Object() {mvarCadenasRecursos(900), mvarCadenasRecursos(901)})
        ' Against cmbmmbTelemandoDestino, indexes 1 to 3 give the same texts (820 to 822), index 0
        ' differs (902 against 838), and indexes 4 to 10 exist only in that eleven-entry list.
        ' Text 902 appears nowhere else.
        frmMain.cmbtrnsTelemandoDestino.Items.Clear()
        ' Four entries: 902, then 820 to 822 at positions 1 to 3. This matches cmbmtu400RaconAIS
        ' except at position 0, where that list has 811.
        frmMain.cmbtrnsTelemandoDestino.Items.AddRange(New Object() {mvarCadenasRecursos(902), mvarCadenasRecursos(820), mvarCadenasRecursos(821), mvarCadenasRecursos(822)})
        ' Index 0 gives 903 and index 1 gives 904. Every text index from 800 through 904 is read
        ' by at least one list in this routine, so each of those texts is shown in some combo
        ' here.
        frmMain.cmbmtu400TipoMensaje6.Items.Clear()
        ' Texts 903 and 904 are shared with ComboBox15, in the same order.
        frmMain.cmbmtu400TipoMensaje6.Items.AddRange(New Object() {mvarCadenasRecursos(903), mvarCadenasRecursos(904)})
        frmMain.ComboBox15.Items.Clear()
        frmMain.ComboBox15.Items.AddRange(New Object() {mvarCadenasRecursos(903), mvarCadenasRecursos(904)})
        frmMain.cmbTipoExterna1.Items.Clear()
        ' These four lists use texts 1097 and 1098, well outside the 800 to 904 block used
        ' everywhere else in this routine. If either text cannot be read, On Error Resume Next
        ' skips the AddRange and the combo stays empty.
        frmMain.cmbTipoExterna1.Items.AddRange(New Object() {mvarCadenasRecursos(1097), mvarCadenasRecursos(1098)})
        ' cmbTipoExterna2 to cmbTipoExterna4 repeat cmbTipoExterna1 entry for entry, so in all
        ' four index 0 gives 1097 and index 1 gives 1098.
        frmMain.cmbTipoExterna2.Items.Clear()
        frmMain.cmbTipoExterna2.Items.AddRange(New Object() {mvarCadenasRecursos(1097), mvarCadenasRecursos(1098)})
        frmMain.cmbTipoExterna3.Items.Clear()
        frmMain.cmbTipoExterna3.Items.AddRange(New Object() {mvarCadenasRecursos(1097), mvarCadenasRecursos(1098)})
        frmMain.cmbTipoExterna4.Items.Clear()
        frmMain.cmbTipoExterna4.Items.AddRange(New Object() {mvarCadenasRecursos(1097), mvarCadenasRecursos(1098)})
        ' These fixed lists are still cleared and refilled on every call, so a selection in them
        ' is lost on a language change even though their texts stay the same; saving and restoring
        ' SelectedIndex applies to them too.
        frmMain.cmbFrecuenciaRadiocraft.Items.Clear()
        ' Fixed texts, not taken from mvarCadenasRecursos, so they read the same in every
        ' language. Two of the five entries start with "868 MHz." and differ only in the part name
        ' in parentheses, so the text before the parentheses does not identify a single entry.
        frmMain.cmbFrecuenciaRadiocraft.Items.AddRange(New Object() {"169 MHz. (RC1701)", "433 MHz. (RC1740)", "868 MHz. (RC1181)", "868 MHz. (RC1780)", "904 MHz. (RC1191)"})
        ' Index 0 is "ASCII" and index 1 is "Binary". Because these strings are written in the
        ' code, a text comparison against them gives the same answer in every language, which does
        ' not hold for the translated lists.
        frmMain.cmbTipoSBD.Items.Clear()
        ' Also not translated: "ASCII" and "Binary" show in every language. Their text does not
        ' change when the language does.
        frmMain.cmbTipoSBD.Items.AddRange(New Object() {"ASCII", "Binary"})
        ' Valid indexes run from 0 to 4 in both frequency lists, and index i shows the same string
        ' in each, so a SelectedIndex can be copied between them without a change of text.
        frmMain.cmbtrsFrecuenciaRadiocraft.Items.Clear()
        ' Same five fixed entries, in the same order, as cmbFrecuenciaRadiocraft. The two lists
        ' are written out separately, so an edit to one is not carried over to the other.
        frmMain.cmbtrsFrecuenciaRadiocraft.Items.AddRange(New Object() {"169 MHz. (RC1701)", "433 MHz. (RC1740)", "868 MHz. (RC1181)", "868 MHz. (RC1780)", "904 MHz. (RC1191)"})
    End Sub
#End Region
End Module
