''' <summary>
''' Estimates how many defective items a lot holds from a sample inspection, given the sample size,
''' the defects found and the lot size. The calculate button checks the three text boxes and shows a
''' point estimate. It then walks a discrete distribution over the lot's defect count, summing
''' weights from zero upward to find the 2.5% and 97.5% bounds. If an optional feared defect count
''' is entered, the same walk continues to that count and reports the probability of reaching or
''' exceeding it. Other buttons show usage help and clear every input and result box.
''' </summary>
Public Class Form1

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub


    Private Sub txtmsg_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Dim TE, dE As Double
    Public dL As Double
    Dim TL, lambda As Double

    Private Sub Button_calcul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_calcul.Click

        ' Each check stops at the first box that isn't numeric, so the conversions below only ever
        ' see numbers.
        If Not IsNumeric(TextBox_TE.Text) Then
            MessageBox.Show("remplir Taille échantillon")
            Exit Sub
        End If

        If Not IsNumeric(TextBox_dE.Text) Then
            MessageBox.Show("remplir Nombre défauts")
            Exit Sub
        End If

        If Not IsNumeric(TextBox_TL.Text) Then
            MessageBox.Show("remplir Taille du Lot")
            Exit Sub
        End If

        Dim I As Long
        Dim TE, dE, dL, TL, lambda As Double

        ' The text is converted to Double using the current culture, once the checks above see a number.
        TE = TextBox_TE.Text
        dE = TextBox_dE.Text
        TL = TextBox_TL.Text

        If dE > TE Then
            MessageBox.Show("Le nombre de défauts doit être inférieur à la taille de l'échantillon")
            Exit Sub
        End If

        ' Adding one defect and two items keeps a clean sample from giving a zero rate: TE = 10,
        ' dE = 0 and TL = 100 give lambda = 1/12, and Int truncates 8.33 to 8.
        lambda = (dE + 1) / (TE + 2)
        TextBox_res1.Text = Int(TL * lambda)

        Dim MP, CP, CP2, y, z As Double
        Dim x As Long
        Dim Inf, Sup As Long


        If IsNumeric(TextBox_nbdef.Text) Then
            ' If this box is blank or not numeric, dL stays 0. The walk never meets x = dL after
            ' its first step, and no probability is shown.
            dL = TextBox_nbdef.Text
        End If
        '
        ' calcul des intervalles de confiance
        '
        CP2 = 1

        ' CP2 is the weight of zero defects in the lot: with TE = 10, dE = 0 and TL = 100 it is
        ' 11/111, about 0.099.
        For I = 1 To dE + 1
            CP2 = CP2 * (TE - dE + I) / (TE + TL - dE + I)
        Next I


        z = 0
        ' z holds the same product as a sum of logs, so the loops can add log ratios without
        ' overflowing.
        For I = 1 To dE + 1
            z = z + Math.Log((TE - dE + I)) - Math.Log(TE + TL - dE + I)
        Next I


        ' borne inf
        CP = CP2
        ' After each pass CP covers the counts 0 to x inclusive. In the example CP already starts
        ' above 0.025, so the loop is skipped and Inf is 0.
        While CP < 0.025
            ' Adds the log of the ratio between the weights of x+1 and x lot defects, so z steps
            ' to the next count without recomputing factorials. CP then sums those weights from 0.
            z = z + Math.Log(dE + x + 1) + Math.Log((TL - x)) - Math.Log(x + 1) - Math.Log(TE + TL - dE - x)
            y = Math.Exp(z)
            CP = CP + y
            x = x + 1
            ' MP keeps the sum below dL, so 1 - MP is the probability of at least dL.
            If x = dL Then
                MP = CP - y
            End If

        End While
        ' Inf is the smallest count whose cumulative weight reaches 2.5%.
        Inf = x
        ' borne sup
        While CP < 0.975
            z = z + Math.Log(dE + x + 1) + Math.Log((TL - x)) - Math.Log(x + 1) - Math.Log(TE + TL - dE - x)
            y = Math.Exp(z)
            CP = CP + y
            x = x + 1
            If x = dL Then
                MP = CP - y
            End If
        End While
        ' Sup is the smallest count whose cumulative weight reaches 97.5%; it continues from the
        ' state Inf left behind.
        Sup = x
        ' au-delà de la borne sup, jusqu'au nombre de défauts redoutés
        While x < dL
            z = z + Math.Log(dE + x + 1) + Math.Log((TL - x)) - Math.Log(x + 1) - Math.Log(TE + TL - dE - x)
            y = Math.Exp(z)
            CP = CP + y
            x = x + 1
            If x = dL Then
                MP = CP - y
            End If
        End While
        TextBox_res2.Text = Inf & " - " & Sup

        If IsNumeric(TextBox_nbdef.Text) Then
            ' Shows the probability of at least dL defects, rounded to two decimals. With dL = 0,
            ' MP stays 0 and the result is 1.
            TextBox_resdef.Text = Math.Round(1 - MP, 2)

        End If

    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label10_Click(sender As Object, e As EventArgs) Handles Label10.Click

    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click

    End Sub

    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click

    End Sub

    Private Sub TextBox_res1_TextChanged(sender As Object, e As EventArgs) Handles TextBox_res1.TextChanged

    End Sub

    Private Sub GroupBox2_Enter(sender As Object, e As EventArgs) Handles GroupBox2.Enter

    End Sub

    Private Sub Label12_Click(sender As Object, e As EventArgs) Handles Label12.Click

    End Sub
    Private Sub Button1_Click_2(sender As Object, e As EventArgs)

    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        MessageBox.Show("Mode d'emploi :" & vbCrLf & "remplir taille échantillon, nb défauts, taille lot" & vbcrlf & "cliquer sur lancer" & vbcrlf & "optionnel : nb défauts redoutés, puis à nouveau lancer")
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        ' Inputs and results are cleared alike, so the next run also starts with the optional
        ' feared-count box empty.
        TextBox_TE.Text = ""
        TextBox_dE.Text = ""
        TextBox_TL.Text = ""
        TextBox_res1.Text = ""
        TextBox_res2.Text = ""
        TextBox_nbdef.Text = ""
        TextBox_resdef.Text = ""

    End Sub

    Private Sub TextBox_TE_TextChanged(sender As Object, e As EventArgs) Handles TextBox_TE.TextChanged

    End Sub

    Private Sub TextBox_res2_TextChanged(sender As Object, e As EventArgs) Handles TextBox_res2.TextChanged

    End Sub
End Class
