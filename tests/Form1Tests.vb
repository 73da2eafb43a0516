' WinForms tests must not run in parallel: the test host crashes when they do.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program's jobs, through Form1 and the program's own start. Each test begins and ends
''' with no saved inputs in the user's temp folder.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private Const NumericMessage As String = "The VAT calculator: Only numeric values are accepted"
    ''' <summary>
    ''' Both paths sit in the user's temp folder, where Form1 saves its two inputs and reads them
    ''' back when it loads.
    ''' </summary>
    Private Shared ReadOnly PriceFile As String = Path.Combine(Path.GetTempPath(), "temptvc.txt")
    Private Shared ReadOnly VatFile As String = Path.Combine(Path.GetTempPath(), "temptvc2.txt")
    Private form As Form1

    ''' <summary>
    ''' Each test gets a new instance, so both files are gone before any test runs; File.Delete
    ''' raises no error for a missing file.
    ''' </summary>
    Public Sub New()
        File.Delete(PriceFile)
        File.Delete(VatFile)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If form IsNot Nothing Then form.Dispose()
        File.Delete(PriceFile)
        File.Delete(VatFile)
    End Sub

    ''' <summary>Runs the action; a modal message box that it shows is read and closed by a timer
    ''' that runs inside the box's loop. Returns "caption: text", or Nothing when none was shown.</summary>
    Private Shared Function MessageShownBy(action As Action) As String
        Dim message As String = Nothing
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    ' ToList takes a snapshot, since closing a box changes OpenForms during the
                    ' loop; only modal forms count, so Form1 stays open.
                    For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList()
                        ' Mono's message box keeps its text in this field.
                        Dim text = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                        message = box.Text & ": " & CStr(text.GetValue(box))
                        box.Close()
                    Next
                End Sub
            timer.Start()
            ' The action runs on this thread; if it shows no modal box it returns before any tick
            ' is handled, so message stays Nothing.
            action()
        End Using
        Return message
    End Function

    ''' <summary>Makes and shows Form1, which runs its Load; returns the message it showed.</summary>
    Private Function Open() As String
        form = New Form1
        ' Show raises Form1's Load, which restores saved inputs and may show a message box.
        Return MessageShownBy(AddressOf form.Show)
    End Function

    Private Function Field(name As String) As Control
        Return form.Controls(name)
    End Function

    Private Function Click(button As String) As String
        ' PerformClick runs the button's Click handler at once, so any box it shows is caught.
        Return MessageShownBy(Sub() DirectCast(Field(button), Button).PerformClick())
    End Function

    Private Sub AssertFields(price As String, vat As String, vatOnly As String, total As String)
        ' The four values are compared as one array, so a failure shows all of them together.
        Assert.Equal({price, vat, vatOnly, total},
                     {Field("priceTextBox").Text, Field("vatComboBox").Text, Field("vatresultTextBox").Text, Field("totalamuntTextBox").Text})
    End Sub

    Private Shared Function Saved() As String()
        ' ReadAllText throws for a missing file, so call this only after both files exist.
        Return {File.ReadAllText(PriceFile), File.ReadAllText(VatFile)}
    End Function

    <Fact>
    Public Sub StartOpensForm1AsMainFormWithTheYearInItsFooter()
        Dim footer As String = Nothing
        Using timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick,
                Sub()
                    ' Every open form is closed, which ends the message loop that the entry point
                    ' started and lets Invoke return.
                    For Each shown In Application.OpenForms.Cast(Of Form).ToList()
                        If TypeOf shown Is Form1 AndAlso shown.Visible Then footer = shown.Controls("Label6").Text
                        shown.Close()
                    Next
                End Sub
            timer.Start()
            ' The entry point takes an empty argument array and blocks until its main form is
            ' closed.
            GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
        End Using
        Assert.EndsWith("© " & Now.Year, footer)
    End Sub

    <Fact>
    Public Sub CalculateShowsVatAndTotalAndSavesBothInputs()
        Assert.Null(Open())
        Field("priceTextBox").Text = "200"
        ' SelectedItem only takes an item already in the combo's list, unlike the Text assignments
        ' used elsewhere.
        DirectCast(Field("vatComboBox"), ComboBox).SelectedItem = "20"
        Assert.Null(Click("Button1"))
        ' 20% of 200 is 40, and 200 + 40 gives the total of 240.
        AssertFields("200", "20", "40", "240")
        Assert.Equal({"200", "20"}, Saved())
    End Sub

    <Theory>
    <InlineData("", "20")>
    <InlineData("200", "abc")>
    Public Sub CalculateRejectsNonNumericInputsAndSavesNothing(price As String, vat As String)
        Open()
        Field("priceTextBox").Text = price
        Field("vatComboBox").Text = vat
        Assert.Equal(NumericMessage, Click("Button1"))
        AssertFields(price, vat, "", "")
        Assert.False(File.Exists(PriceFile) OrElse File.Exists(VatFile))
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheFieldsAndKeepsTheSavedFiles()
        Open()
        Field("priceTextBox").Text = "200"
        Field("vatComboBox").Text = "20"
        ' This first calculation writes the files that Clear must leave in place.
        Click("Button1")
        Assert.Null(Click("Button2"))
        AssertFields("", "", "", "")
        Assert.Equal({"200", "20"}, Saved())
    End Sub

    <Fact>
    Public Sub StartRestoresTheLastLineOfBothFilesAndComputes()
        ' Only the last line, "200", is restored, and the calculation then rewrites the price file
        ' with that value alone.
        File.WriteAllText(PriceFile, "150" & vbCrLf & "200")
        File.WriteAllText(VatFile, "20")
        Assert.Null(Open())
        AssertFields("200", "20", "40", "240")
        Assert.Equal({"200", "20"}, Saved())
    End Sub

    <Fact>
    Public Sub StartRestoresNothingWithOnlyOneFile()
        File.WriteAllText(PriceFile, "200")
        ' With the VAT file missing, Load leaves every field empty and shows no message.
        Assert.Null(Open())
        AssertFields("", "", "", "")
    End Sub

    <Fact>
    Public Sub StartShowsTheMessageForNonNumericSavedText()
        File.WriteAllText(PriceFile, "abc")
        File.WriteAllText(VatFile, "20")
        ' Load still copies the saved text into the fields, but the failed check leaves both
        ' results empty.
        Assert.Equal(NumericMessage, Open())
        AssertFields("abc", "20", "", "")
    End Sub
End Class
