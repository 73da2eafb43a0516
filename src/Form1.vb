''' <summary>
''' A VAT calculator form that works out the tax and the gross total from a net price and a
''' percentage rate, and remembers the last inputs between runs. It keeps them in two text files in
''' the temp folder, one for the price and one for the rate. On load it restores both and
''' recalculates. The calculate button repeats the same check and arithmetic, then saves the inputs
''' again.
''' </summary>
Public Class Form1

    Private ReadOnly temptvcfile As String = System.IO.Path.Combine(System.IO.Path.GetTempPath, "temptvc.txt")
    Private ReadOnly temptvcfile2 As String = System.IO.Path.Combine(System.IO.Path.GetTempPath, "temptvc2.txt")

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Label6.Text = Label6.Text & Now.Year.ToString
        Dim temptvcfileexists, temptvcfileexists2 As Boolean

        temptvcfileexists = System.IO.File.Exists(temptvcfile)
        temptvcfileexists2 = System.IO.File.Exists(temptvcfile2)
        ' Inputs are restored only when both files exist; if either is missing, the form opens
        ' with empty fields.
        If temptvcfileexists = True And temptvcfileexists2 = True Then
            Dim strline As String = ""
            Dim strline2 As String = ""

            Dim myinputfile As New System.IO.StreamReader(temptvcfile)
            ' The loop overwrites strline on each pass, so only the file's last line is used.
            While (myinputfile.Peek <> -1)
                strline = myinputfile.ReadLine
            End While
            priceTextBox.Text = strline
            myinputfile.Close()

            Dim myinputfile2 As New System.IO.StreamReader(temptvcfile2)
            While (myinputfile2.Peek <> -1)
                strline2 = myinputfile2.ReadLine
            End While
            vatComboBox.Text = strline2

            myinputfile2.Close()

            If IsNumeric(priceTextBox.Text) And IsNumeric(vatComboBox.Text) Then
                ' The VAT is price * rate / 100; for example, 200 at 20 gives 40, and the total
                ' below is 40 + 200 = 240.
                vatresultTextBox.Text = CSng(priceTextBox.Text * vatComboBox.Text / 100)

                totalamuntTextBox.Text = CSng((priceTextBox.Text * vatComboBox.Text / 100) + priceTextBox.Text)
                ' Passing False overwrites the file rather than appending, so each file holds just
                ' the latest value.
                My.Computer.FileSystem.WriteAllText(temptvcfile, priceTextBox.Text, False)
                My.Computer.FileSystem.WriteAllText(temptvcfile2, vatComboBox.Text, False)
            Else
                MsgBox("Only numeric values are accepted", MsgBoxStyle.Exclamation, "The VAT calculator")


            End If


        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If IsNumeric(priceTextBox.Text) And IsNumeric(vatComboBox.Text) Then
            vatresultTextBox.Text = CSng(priceTextBox.Text * vatComboBox.Text / 100)
            totalamuntTextBox.Text = CSng((priceTextBox.Text * vatComboBox.Text / 100) + priceTextBox.Text)
            My.Computer.FileSystem.WriteAllText(temptvcfile, priceTextBox.Text, False)
            My.Computer.FileSystem.WriteAllText(temptvcfile2, vatComboBox.Text, False)
        Else
            MsgBox("Only numeric values are accepted", MsgBoxStyle.Exclamation, "The VAT calculator")


        End If



    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        priceTextBox.Text = ""
        ' Only the fields are cleared; the saved files stay, so the last calculated inputs come
        ' back on the next launch.
        vatComboBox.Text = ""
        vatresultTextBox.Text = ""
        totalamuntTextBox.Text = ""

    End Sub
End Class
