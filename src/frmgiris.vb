Imports System.Data.OleDb
Imports System
Imports System.Security
Imports System.Security.Cryptography
Imports System.Text
Imports System.IO

Public Class frmgiris

    
    ''' <summary>
    ''' One connection object serves every login attempt; btngiris_Click sets its connection string
    ''' and opens and closes it twice per click.
    ''' </summary>
    Dim conn As New OleDbConnection()
    Dim dr As OleDbDataReader
    ''' <summary>
    ''' Hold the two accounts' names and passwords read from the first tblayar row; the first pair
    ''' opens the full main form and the second pair opens a restricted one.
    ''' </summary>
    Dim kullaniciadi As String = "" : Dim kullanicisifresi As String = "" : Dim kullaniciadi2 As String = "" : Dim kullanicisifresi2 As String = ""


    ''' <summary>
    ''' Processor ID read once at load and reused for the trial stamp, the license hash and the
    ''' tamper check.
    ''' </summary>
    Dim cpuno As String = ""

    Friend Function cpuid() As String
        ' cpuid veri tipinde bir fonksiyon oluştur.
        Dim sURL As String = "." ' server adı
        ' Late-bound WMI query against the local machine (".") that returns every Win32_Processor
        ' instance, so a multi-processor machine yields several IDs.
        Dim moc As Object = GetObject("winmgmts:{impersonationLevel=impersonate}!\\" & sURL & "\root\cimv2").ExecQuery("Select * from Win32_processor")
        Dim mo As Object
        Dim s As String = ""
        For Each mo In moc 'For döngüsü ile veri al
            s = s & ", " & mo.ProcessorId
        Next
        ' Drop the leading ", " added by the loop: two processors "A" and "B" build ", A, B" and
        ' return "A, B"; no processors return "".
        If s.Length > 0 Then s = s.Substring(2)
        Return s
    End Function

    Public Function MD5_Donustur(ByVal strToHash As String) As String
        Dim md5Obj As New System.Security.Cryptography.MD5CryptoServiceProvider()
        ' ASCII encoding, so the hash covers only the ASCII form of the input.
        Dim bytesToHash() As Byte = Encoding.ASCII.GetBytes(strToHash)
        bytesToHash = md5Obj.ComputeHash(bytesToHash)

        Dim strResult As String = ""
        For Each b As Byte In bytesToHash
            ' "x2" writes each byte as two lowercase hex digits, so the 16-byte MD5 digest becomes
            ' a 32-character string.
            strResult += b.ToString("x2")
        Next

        Return (strResult)
    End Function

    Private Sub btniptal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btniptal.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Decides between licensed and trial mode before the user logs in, using two marker files
    ''' three folders above the all-users application data folder.
    ''' </summary>
    Private Sub frmgiris_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = "Özel Ders Takip Büro v" + My.Application.Info.Version.ToString(2)

        cpuno = cpuid()

        Me.Text = "Özel Ders Takip Büro v" + My.Application.Info.Version.ToString(2)
        ' Written only when missing, so the first launch fixes the trial start: year and
        ' day-of-year digits followed by the processor hash, e.g. day 40 of 2024 gives "202440"
        ' plus the hash.
        If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData & "\..\..\..\microsoft\" & "settingss.sys") = False Then
            My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData & "\..\..\..\microsoft\" & "settingss.sys", Today.Year & Today.DayOfYear & MD5_Donustur(cpuno), False)
        End If
        ' Created empty when missing; an empty file gives no first line, which never equals the
        ' license hash, so the trial branch runs.
        If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData & "\..\..\..\microsoft\" & "system32.sys") = False Then
            My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData & "\..\..\..\microsoft\" & "system32.sys", "", False)
        End If

        Dim a, actRed As Object
        Dim sr As System.IO.StreamReader
        sr = New System.IO.StreamReader(New System.IO.FileStream(My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData & "\..\..\..\microsoft\" & "system32.sys", System.IO.FileMode.Open))
        a = sr.ReadLine()
        sr.Close()

        Dim sr2 As System.IO.StreamReader
        sr2 = New System.IO.StreamReader(New System.IO.FileStream(My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData & "\..\..\..\microsoft\" & "settingss.sys", System.IO.FileMode.Open))
        actRed = sr2.ReadLine()
        sr2.Close()


        ' The machine counts as licensed when the first line of system32.sys equals the MD5 of the
        ' processor ID wrapped in the salt string, tying a license to this processor.
        If a = MD5_Donustur("LICENSE_SALT_PLACEHOLDER" & cpuno & "LICENSE_SALT_PLACEHOLDER") Then
            Form1.LisansToolStripMenuItem.Enabled = False
        Else


            Form1.LisansToolStripMenuItem.Enabled = True
            btnlisans.Visible = True

            ' Removing the processor hash from the stamp leaves its digits; a stored number larger
            ' than today's means the clock was moved back.
            If Val(Today.Year & Today.DayOfYear) < Val(Replace(actRed, MD5_Donustur(cpuno), "")) Then
                MsgBox("Bilgisayarın tarih ayarlarıyla oynanmış. Program şimdi kapanacak.", MsgBoxStyle.Critical, "HATA!")
                Me.Close()
            End If


            ' Both sides are year and day digits joined as numbers: stamp 202440 and today 202450
            ' differ by 10, under 15, so the trial continues.
            If Val(Today.Year & Today.DayOfYear) - Val(Replace(actRed, MD5_Donustur(cpuno), "")) >= 15 Then
                MsgBox("Programınızın deneme süresi sona erdi. Lütfen lisans alınız.", MsgBoxStyle.Critical, "DİKKAT!")
                btngiris.Enabled = False : btnlisans.Visible = True : Label1.Text = Label1.Text + "(Demo : 0 Gün kaldı.)"
            Else
                ' With the numbers above, 15 − 10 shows 5 days left.
                Label1.Text = Label1.Text + " (Demo : " + CStr(15 - (Val(Today.Year & Today.DayOfYear) - Val(Replace(actRed, MD5_Donustur(cpuno), "")))) + " Gün kaldı.)"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both fields must be filled before the database is touched.
    ''' </summary>
    Private Sub btngiris_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngiris.Click
        If txtkuladi.Text = "" Then
            MsgBox("Kullanıcı Adı alanı boş bırakılamaz.", MsgBoxStyle.Critical, "HATA!") : txtkuladi.Select() : Exit Sub
        ElseIf txtkulsifre.Text = "" Then
            MsgBox("Şifre alanı boş bırakılamaz.", MsgBoxStyle.Critical, "HATA!") : txtkulsifre.Select() : Exit Sub
        End If


        ' The database path is relative, so data.mdb is looked up from the process's current
        ' directory.
        conn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source='data.mdb';Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER"
        Dim cmd2 As New OleDbCommand
        cmd2.Connection = conn
        conn.Open()

        ' Adds columns for the second account; once they exist the ALTER throws, the empty Catch
        ' swallows it and the UPDATE is skipped, so the seed values are written only once.
        Try
            cmd2.CommandText = "alter table tblayar add alnkuladi2 varchar, alnkulsifre2 varchar"
            cmd2.ExecuteNonQuery()

            cmd2.CommandText = "update tblayar set alnkuladi2='deneme2',alnkulsifre2='deneme2'"
            cmd2.ExecuteNonQuery()
        Catch
        End Try


        ' Same one-time pattern, but both pairs share one Try: if the tblogretmen ALTER fails, the
        ' tblayar columns and their default times are skipped too.
        Try
            cmd2.CommandText = "alter table tblogretmen add aln92 varchar, aln93 varchar, aln94 varchar, aln95 varchar, aln96 varchar, aln97 varchar, aln98 varchar, aln99 varchar, aln100 varchar, aln101 varchar, aln102 varchar, aln103 varchar, aln104 varchar, aln105 varchar"
            cmd2.ExecuteNonQuery()
            cmd2.CommandText = "update tblogretmen set aln92='', aln93='', aln94='', aln95='', aln96='', aln97='', aln98='', aln99='', aln100='', aln101='', aln102='', aln103='', aln104='', aln105=''"
            cmd2.ExecuteNonQuery()

            cmd2.CommandText = "alter table tblayar add aln14 varchar, aln15 varchar"
            cmd2.ExecuteNonQuery()
            cmd2.CommandText = "update tblayar set aln14='21:00', aln15='22:00'"
            cmd2.ExecuteNonQuery()
        Catch
        End Try


        conn.Close()

        Dim cmd1 As New OleDbCommand
        cmd1.Connection = conn
        conn.Open()

        cmd1.CommandText = "select*from tblayar"
        dr = cmd1.ExecuteReader
        ' Only the first tblayar row is read; it must contain all four credential columns.
        dr.Read()

        kullaniciadi = dr.Item("alnkuladi")
        kullanicisifresi = dr.Item("alnkulsifre")

        kullaniciadi2 = dr.Item("alnkuladi2")
        kullanicisifresi2 = dr.Item("alnkulsifre2")

        dr.Close()
        conn.Close()

        ' Exact, case-sensitive text comparison against the stored plain values.
        If txtkuladi.Text = kullaniciadi And txtkulsifre.Text = kullanicisifresi Then
            Form1.Show()
            Me.Close()
        ElseIf txtkuladi.Text = kullaniciadi2 And txtkulsifre.Text = kullanicisifresi2 Then


            ' Second account: hide the management menus and toolbar on the main form before it is
            ' shown.
            Form1.ÖğrenciİşlemleriToolStripMenuItem.Visible = False
            Form1.ÖğretmenİşlemleriToolStripMenuItem.Visible = False
            Form1.KasaToolStripMenuItem.Visible = False
            Form1.AyarlarToolStripMenuItem.Visible = False
            Form1.ToolStrip1.Visible = False
            Form1.ÖğrenciListesiToolStripMenuItem.Visible = False
            Form1.ToolStripSeparator12.Visible = False
            Form1.ÖğretmenVerecekListesiToolStripMenuItem.Visible = False
            Form1.ToolStripSeparator14.Visible = False
            Form1.ToolStripSeparator13.Visible = False
            Form1.ToolStripSeparator15.Visible = False
            Form1.SonAlınanÖdemelerToolStripMenuItem.Visible = False
            Form1.SonYapılanÖdemelerToolStripMenuItem.Visible = False


            ' Also hides the delete-lesson item on the default frmsonetutler instance for this
            ' account.
            frmsonetutler.SeçiliDersiSilToolStripMenuItem.Visible = False


            Form1.Show()
            Me.Close()
        Else
            MsgBox("Kullanıcı Adı ya da Şifresi hatalı.", MsgBoxStyle.Critical, "GİRİŞ BAŞARISIZ.")
        End If
    End Sub

    Private Sub txtkuladi_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtkuladi.KeyPress
        ' Enter in the user name box moves focus to the password box.
        If Asc(e.KeyChar) = Keys.Enter Then
            txtkulsifre.Select()
        End If
    End Sub


    Private Sub txtkulsifre_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtkulsifre.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            ' Enter in the password box submits the login.
            btngiris.PerformClick()
        End If
    End Sub

    Private Sub btnlisans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnlisans.Click
        ' The login form is disabled while the license form is open, so no login can start
        ' meanwhile.
        Me.Enabled = False
        frmlisans.Show()
    End Sub
End Class
