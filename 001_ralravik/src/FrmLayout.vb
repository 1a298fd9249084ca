''' <summary>
''' Lets the user choose one of four layouts (0 to 3) for the current page. Each radio writes its
''' value straight into PageLayout(Page) as soon as it is checked, so the change is live. NowLayout
''' holds the value to restore: the load handler checks the matching radio, and any close not made
''' through OK writes it back. Clicking a picture checks its radio, which fires the same write.
''' </summary>
Public Class FrmLayout

    ''' <summary>
    ''' Set only by OK; it stays False for Cancel or any other way of closing the window.
    ''' </summary>
    Private KeepLayout As Boolean

    Private Sub FrmLayout_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        ' Any close other than OK undoes the live writes.
        If Not KeepLayout Then PageLayout(Page) = NowLayout

    End Sub

    Private Sub BtnCxl_Click(sender As Object, e As EventArgs) Handles BtnCxl.Click

        PageLayout(Page) = NowLayout

        Me.Close()

    End Sub

    Private Sub RdoLay0_CheckedChanged(sender As Object, e As EventArgs) Handles RdoLay0.CheckedChanged

        PageLayout(Page) = 0

    End Sub

    Private Sub RdoLay1_CheckedChanged(sender As Object, e As EventArgs) Handles RdoLay1.CheckedChanged

        PageLayout(Page) = 1

    End Sub

    Private Sub RdoLay2_CheckedChanged(sender As Object, e As EventArgs) Handles RdoLay2.CheckedChanged

        PageLayout(Page) = 2

    End Sub

    Private Sub RdoLay3_CheckedChanged(sender As Object, e As EventArgs) Handles RdoLay3.CheckedChanged

        PageLayout(Page) = 3

    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click

        KeepLayout = True
        Me.Close()

    End Sub

    Private Sub FrmLayout_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        Select Case NowLayout

            Case 0
                ' Checking a radio here also fires its CheckedChanged, which writes NowLayout into
                ' PageLayout(Page) again.
                RdoLay0.Checked = True
            Case 1
                RdoLay1.Checked = True
            Case 2
                RdoLay2.Checked = True
            Case 3
                RdoLay3.Checked = True
            ' A NowLayout outside 0 to 3 leaves every radio unchecked, so PageLayout(Page) is
            ' untouched until the user picks one.
            Case Else



        End Select


    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

        RdoLay0.Checked = True

    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click

        RdoLay1.Checked = True

    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click

        RdoLay2.Checked = True

    End Sub

    Private Sub PictureBox4_Click(sender As Object, e As EventArgs) Handles PictureBox4.Click

        RdoLay3.Checked = True

    End Sub
End Class
