' Each test runs the form in a folder of its own, holding the ordramar.ini that the test writes.
Public Class FontSelectorFormTests

    ''' <summary>
    ''' Creates a fresh random temp folder, writes the ini there and makes it the current directory
    ''' before the form is constructed. This way the form and the later relative reads of
    ''' "ordramar.ini" both reach this test's file. Show is called so the form is loaded as it would
    ''' be in use.
    ''' </summary>
    Private Function OpenForm(ini As String) As fontselectorForm
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        File.WriteAllText(Path.Combine(folder, "ordramar.ini"), ini)
        Environment.CurrentDirectory = folder
        Dim form As New fontselectorForm()
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Converts the list box items to their display strings so Assert.Equal can compare them with
    ''' plain string arrays.
    ''' </summary>
    Private Function Items(list As ListBox) As String()
        Return list.Items.Cast(Of Object)().Select(Function(item) item.ToString()).ToArray()
    End Function

    <Theory>
    <InlineData("English", "Select set of fonts", "Save selection         (and quit)")>
    <InlineData("Svenska", "Välj uppsättning av teckensnitt", "Spara inställningar         (och avsluta)")>
    Public Sub StartListsInstalledFontsAndTheSavedSetInTheIniLanguage(language As String, title As String, saveText As String)
        ' The ini is built as a language line, a count line, then that many font names.
        Dim form = OpenForm(language & vbLf & "2" & vbLf & "Courier New" & vbLf & "DejaVu Sans" & vbLf)
        Assert.Equal(title, form.Text)
        Assert.Equal(saveText, form.SaveBtn.Text)
        ' This assumes DejaVu Sans is installed on the machine running the tests.
        Assert.Contains("DejaVu Sans", Items(form.AvailableFontsListBox))
        Assert.Equal({"Courier New", "DejaVu Sans"}, Items(form.SelectableFontsListBox))
        form.Close()
    End Sub

    <Fact>
    Public Sub AddPutsTheChosenFontIntoTheSetSortedAndOnlyOnce()
        Dim form = OpenForm("English" & vbLf & "2" & vbLf & "Courier New" & vbLf & "Liberation Serif" & vbLf)
        form.AvailableFontsListBox.SelectedItem = "DejaVu Sans"
        ' Clicking twice with the same selection checks that a repeated Add leaves a single entry,
        ' placed alphabetically between the two saved fonts.
        form.AddBtn.PerformClick()
        form.AddBtn.PerformClick()
        Assert.Equal({"Courier New", "DejaVu Sans", "Liberation Serif"}, Items(form.SelectableFontsListBox))
        form.Close()
    End Sub

    <Fact>
    Public Sub RemoveTakesTheChosenFontOutButNeverCourierNew()
        Dim form = OpenForm("English" & vbLf & "2" & vbLf & "Courier New" & vbLf & "DejaVu Sans" & vbLf)
        form.SelectableFontsListBox.SelectedItem = "DejaVu Sans"
        form.DelBtn.PerformClick()
        ' A second removal is attempted on Courier New, and the expected list shows it survives.
        form.SelectableFontsListBox.SelectedItem = "Courier New"
        form.DelBtn.PerformClick()
        Assert.Equal({"Courier New"}, Items(form.SelectableFontsListBox))
        form.Close()
    End Sub

    <Fact>
    Public Sub SaveRewritesTheIniKeepingItsLanguageAndCloses()
        Dim form = OpenForm("English" & vbLf & "1" & vbLf & "Courier New" & vbLf)
        form.AvailableFontsListBox.SelectedItem = "DejaVu Sans"
        form.AddBtn.PerformClick()
        form.SaveBtn.PerformClick()
        ' The count line changes from 1 to 2 to match the added font, while the language line is
        ' written back unchanged.
        Assert.Equal({"English", "2", "Courier New", "DejaVu Sans"}, File.ReadAllLines("ordramar.ini"))
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub CancelClosesAndLeavesTheIniAsItWas()
        Dim ini As String = "Svenska" & vbLf & "1" & vbLf & "Courier New" & vbLf
        Dim form = OpenForm(ini)
        form.AvailableFontsListBox.SelectedItem = "DejaVu Sans"
        form.AddBtn.PerformClick()
        form.CancelBtn.PerformClick()
        ' The raw text is compared, so Cancel must not rewrite the file at all, not even its line
        ' endings.
        Assert.Equal(ini, File.ReadAllText("ordramar.ini"))
        Assert.True(form.IsDisposed)
    End Sub
End Class
