''' <summary>
''' Lists up to four ranked names from peaaken.edetabel each time the form's visibility changes, and
''' calls peaaken.joondamangijad when focus leaves the form or the close button hides it.
''' </summary>
Public Class Tulemusaken

    Private Sub Tulemusaken_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        peaaken.joondamangijad()
    End Sub

    Private Sub Tulemusaken_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        ' Index 1 is always shown; indexes 2 to 4 blank their label when the entry is Nothing.
        koht1.Text = "1. koht: " + peaaken.edetabel(1)

        If peaaken.edetabel(2) <> Nothing Then
            koht2.Text = "2. koht: " + peaaken.edetabel(2)
        Else
            koht2.Text = ""
        End If

        If peaaken.edetabel(3) <> Nothing Then
            koht3.Text = "3. koht: " + peaaken.edetabel(3)
        Else
            koht3.Text = ""
        End If

        If peaaken.edetabel(4) <> Nothing Then
            koht4.Text = "4. koht: " + peaaken.edetabel(4)
        Else
            koht4.Text = ""
        End If
    End Sub

    Private Sub sulgenupp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sulgenupp.Click
        peaaken.joondamangijad()
        ' Hiding keeps the instance, so showing it again raises VisibleChanged and refreshes the
        ' labels.
        Me.Hide()
    End Sub
End Class
