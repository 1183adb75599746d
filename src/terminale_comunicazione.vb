<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class terminale_comunicazione
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' This is a public field, not a property, so any code holding the form can write it with no
    ''' check. Being UInt16, it starts at 0 and holds only 0 to 65535. A negative count or a count
    ''' above 65535 cannot be stored here.
    ''' </summary>
    Public n_tot_reg As UInt16
End Class
