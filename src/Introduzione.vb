''' <summary>
''' Startup form that shows the version and the customer-specific branding, then lets the user pick
''' Italian, English or French. Each language button sets exactly one of the three shared language
''' flags, calls Form1.cambia_lingua, shows Form1 and hides this form. The flags are always set
''' before cambia_lingua is called.
''' </summary>
Public Class Introduzione

    Private Sub Introduzione_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myAssemblyVersion As System.Version = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version
        collaudo = False

        cliente = "LANROZA"
        ' cliente is set just above, so only the LANROZA branch runs.
        Select Case cliente
            Case "LANROZA"

                LinkLabel1.Visible = True
                ' Makes the 16 characters starting at index 18 of the label text clickable, and
                ' stores the address as the LinkData that LinkLabel1_LinkClicked passes to
                ' Process.Start.
                LinkLabel1.Links.Add(18, 16, "www.lanroza.it")
                PictureBox1.Visible = True
                PictureBox2.Visible = True
                PictureBox3.Visible = True
            Case "RENVENIA"
                LinkLabel1.Visible = False
                PictureBox1.Visible = False
                PictureBox2.Visible = False
                PictureBox3.Visible = False

        End Select

        Label_vers.Text = ""

        Label_vers.Text = "Vers. " & myAssemblyVersion.ToString

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start(e.Link.LinkData.ToString())

    End Sub

    Private Sub engl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles engl.Click
        lingua_i = False
        lingua_f = False
        lingua_e = True
        Form1.cambia_lingua()
        Form1.Show()
        ' This hides the intro form without closing it.
        Me.Visible = False

    End Sub

    Private Sub italiano_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles italiano.Click
        lingua_i = True
        lingua_f = False
        lingua_e = False
        Form1.cambia_lingua()
        Form1.Show()
        Me.Visible = False

    End Sub

    Private Sub fra_Click(sender As System.Object, e As System.EventArgs) Handles fra.Click
        lingua_i = False
        lingua_f = True
        lingua_e = False
        Form1.cambia_lingua()
        Form1.Show()
        Me.Visible = False
    End Sub
End Class
