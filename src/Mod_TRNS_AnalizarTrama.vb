Imports Transceiver.ModComun
Imports Transceiver.ComConstantes
''' <summary>
''' The module declares no members; read replies are decoded in TRNS_ProcesarConfirmacionLectura.
''' </summary>
Module Mod_TRNS_AnalizarTrama
    ''---------------------------------------------------------------
    ''--- DESCRIPCION: Modulo para implementar la interpretacion de tramas
    ''--- DESCRIPCION: para los modulos transceivers
    ''---------------------------------------------------------------

End Module
