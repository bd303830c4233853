Imports System.Data.OleDb
''' <summary>
''' Loads two username and password pairs from the settings table into text boxes and saves all four
''' back in one update. On load, the first stored password is kept in memory. The edit group boxes
''' and the confirm button appear only once the typed old password matches it. Confirming rejects
''' blank fields or identical names, then runs an update with no WHERE clause, so every row gets the
''' same values. The shared connection and command are opened and closed around each use.
''' </summary>
Public Class frmkullanici

    Dim conn As New OleDbConnection
    Dim dr As OleDbDataReader
    Dim sifreislemleri As New OleDbCommand
    Dim kullanicisifresi As String = ""

    Private Sub frmkullanici_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        conn.ConnectionString =
         "Provider=Microsoft.Jet.OLEDB.4.0;Data Source='data.mdb';Jet OLEDB:Database Password=<db-password>"
        sifreislemleri.Connection = conn
        conn.Open()
        sifreislemleri.CommandText = ("select * from tblayar")


        dr = sifreislemleri.ExecuteReader()
        ' Only the first returned row is read, and its values fill both pairs of boxes.
        dr.Read()
        kullanicisifresi = (dr.Item("alnkulsifre"))
        txtadi.Text = dr.Item("alnkuladi")
        txtyenisifre.Text = dr.Item("alnkulsifre")
        txtadi2.Text = dr.Item("alnkuladi2")
        txtyenisifre2.Text = dr.Item("alnkulsifre2")

        dr.Close()
        conn.Close()
    End Sub

    Private Sub btntamam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntamam.Click
        If Trim(txtadi.Text) = "" Or Trim(txtyenisifre.Text) = "" Or Trim(txtadi2.Text) = "" Or Trim(txtyenisifre2.Text) = "" Then
            MsgBox("Lütfen tüm alanları doldurunuz.", MsgBoxStyle.Critical, "HATA!")
            Exit Sub
        End If
        ' The comparison is exact and case-sensitive, so names that differ only in case or
        ' surrounding spaces pass.
        If txtadi.Text = txtadi2.Text Then
            MsgBox("Yönetici ve Öğretmen kullanıcı adı aynı olamaz.", MsgBoxStyle.Critical, "HATA!")
            Exit Sub
        End If
        conn.Open()
        Try
            ' OleDb binds the ? placeholders by position, so the four AddWithValue calls must stay
            ' in this order; the parameter names play no part.
            sifreislemleri.CommandText = "update tblayar set alnkuladi=?,alnkulsifre=?,alnkuladi2=?,alnkulsifre2=?"
            sifreislemleri.Parameters.Clear()
            sifreislemleri.Parameters.AddWithValue("@alnkuladi", txtadi.Text)
            sifreislemleri.Parameters.AddWithValue("@alnkulsifre", txtyenisifre.Text)
            sifreislemleri.Parameters.AddWithValue("@alnkuladi2", txtadi2.Text)
            sifreislemleri.Parameters.AddWithValue("@alnkulsifre2", txtyenisifre2.Text)

            sifreislemleri.ExecuteNonQuery()

            MsgBox("İşlem başarılı.", MsgBoxStyle.Information, "BİLGİ")

        Finally
            conn.Close()
        End Try
        Me.Close()
    End Sub
    Private Sub txteskisifre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txteskisifre.TextChanged
        ' This only ever sets visibility on. The controls stay visible even if the text later
        ' stops matching.
        If txteskisifre.Text = kullanicisifresi Then
            GroupBox1.Visible = True
            GroupBox2.Visible = True
            btntamam.Visible = True
        End If
    End Sub
End Class
