Public Class MalBlock
    Private Sub MalBlock_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Label1.Text = "Blocking..."
        Me.Label2.Text = "Blocking malicious websites..."
        ' Appends to the system hosts file. Writing there needs administrator rights, so without
        ' them this call throws: the labels then report the failure and Load stops.
        Dim s As IO.StreamWriter
        Try
            ' The True argument opens the file in append mode, so existing entries are kept.
            ' Nothing checks for entries already present, so each time the form loads, the whole
            ' block is written again.
            s = My.Computer.FileSystem.OpenTextFileWriter(Environment.SystemDirectory + "\drivers\etc\hosts", True)
        Catch ex As Exception
            Me.Label1.Text = "Failed!"
            Me.Label2.Text = ex.Message
            Return
        End Try
        ' WriteLine of a NewLine writes two line breaks. This starts the block on a fresh line
        ' even if the file's last line had no terminator.
        s.WriteLine(Environment.NewLine)
        ' Each entry starts with its own NewLine, and WriteLine adds another, so a blank line
        ' separates every mapping. Only the exact www host is redirected, not the bare domain.
        ' Text after # is ignored by the resolver, so the #CAV tag only marks lines this form
        ' added.
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.titsrp.com #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.preceram.pt #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.time-soft.org #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.fundacionfad.com #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.centrodenutricion.com.co #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.personal-site-one.example #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.personal-blog-one.example #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.ecowomb.com #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.2p-raum.de #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.thecontroversialfiles.net #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.housatonic-river.com #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.suppliers.lk #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.plastral.com.au #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.alondon.net #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.jedynka.czarnkow.pl #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.berlin-sedcard.de #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.shinkonjapon.com #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.personal-blog-two.example #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.shinkonjapon.com #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.personal-blog-two.example #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.lays.ee #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.tampcosmetics.com #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.hfbj88.cn #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.notestooutlookconversion.org #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.gaiaschool.in #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.lovemedias.com #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.kryg.pl #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.personal-site-two.example #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.avep-asso.org #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.stalu.sk #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.decor-dent.com #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.s2000.websitewelcome.com #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.rrjlb.cc #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.gyandwarclub.com #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.messies.com #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.garantiadeportiva.com.ve #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.gess.es #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.garantiadeportiva.com.ve #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.gess.es #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.tuita.cc #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.budosingikan.ru #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.cpma.it #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.celebs-hookers.com #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.infovegas88.com #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.vipx18.com #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.gican.asso.fr #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.ionone.com #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.gourl.us #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.ab.se #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.goth-radio.com #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.hotelsavoia.org #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.uss.mx #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.personal-site-three.example #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.sonarwire.com #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.klecet.edu.in #CAV")
        s.WriteLine(Environment.NewLine + "127.0.0.1 www.digitalking.it #CAV")
        ' Close flushes the buffered text and releases the file. Until then, other programs such
        ' as Notepad from Button2 may not see the complete block.
        s.Close()
        ' This point is reached only after every line has been written, so the success text never
        ' appears after a failed open.
        Me.Label1.Text = "Success!"
        Me.Label2.Text = "Malicious websites Blocked!"
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Closing the form undoes nothing: the appended hosts entries stay in place.
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' The path is built the same way as in Load, so both must change together. Saving edits
        ' made in Notepad also needs administrator rights.
        Process.Start("notepad.exe", Environment.SystemDirectory + "\drivers\etc\hosts")
    End Sub
End Class
