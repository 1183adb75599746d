' Partial form holding public strings, a byte index and Boolean result arrays, whose constructor
' builds the designer controls.
Partial Public Class Taratura
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form

    Public messaggio_mult As String = ""
    Public risposta_mult As String = ""
    Public ind_reg As Byte = 0
    ''' <summary>
    ''' Bound 7 gives eight elements, 0 to 7, all False at start.
    ''' </summary>
    Public esito_tar_low(7) As Boolean
    Public esito_tar_int(7) As Boolean
    Public esito_tar_hi(7) As Boolean
    Public esito_tar_zero(7) As Boolean
    Public esito_tar_mezzo(7) As Boolean
    Public esito_tar_span(7) As Boolean
    ''' <summary>
    ''' Four elements, 0 to 3.
    ''' </summary>
    Public esito_vaux(3) As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is disposed even if freeing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
