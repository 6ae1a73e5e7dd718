' Click handlers for two HamQSL card sizes each call a matching set-up routine and show any
' exception in a message box. The 528x336 handler also parks five picture box images in spare
' boxes around its call and restores them afterwards.
Option Explicit On
Imports System.IO 'ファイル操作のために必要な宣言
Imports System.Drawing.Drawing2D
Imports System.Math
Imports System.Drawing.Imaging  'フィルター適用済みのイメージを得るために必要
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Text.Encoding
Imports System.Security.Cryptography
Imports System.Xml.Serialization
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub HamQSL_528x336_Click(sender As System.Object, e As System.EventArgs)
        Try
            ' Park the current images so they can be put back once the set-up call returns.
            PictureBox7.Image = PictureBox1.Image
            PictureBox8.Image = PictureBox2.Image
            PictureBox9.Image = PictureBox3.Image
            PictureBox41.Image = PictureBox40.Image
            PictureBox43.Image = PictureBox42.Image
            HamQSL_528x336_SET()

            ' If the set-up throws, control jumps to the Catch and these restores are skipped.
            PictureBox1.Image = PictureBox7.Image
            PictureBox2.Image = PictureBox8.Image
            PictureBox3.Image = PictureBox9.Image
            PictureBox40.Image = PictureBox41.Image
            PictureBox42.Image = PictureBox43.Image
        Catch ex As Exception
            ' The tag is appended directly after the message, with no separator.
            MessageBox.Show(ex.Message & "Ham_QSL")
        Finally
        End Try
    End Sub
    Private Sub HamQSL_800x509_Click(sender As System.Object, e As System.EventArgs)
        Try
            ' No images are parked or restored around this call.
            HamQSL_800x509_SET()
        Catch ex As Exception
            MessageBox.Show(ex.Message & "Ham_QSL")
        End Try
    End Sub
End Class
