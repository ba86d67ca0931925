' Lets the user choose which installed font families the program offers, and keeps that choice in
' ordramar.ini. The file holds a language line, then a count line, then that many font names, one
' per line. The constructor fills the left list from the system's installed families and the right
' list from the file. AddBtn and DelBtn edit the right list. SaveBtn rewrites the file with the
' same language line, followed by the right list's count and names.
Option Explicit On 

Imports system
Imports system.drawing
Imports system.drawing.text
Imports system.collections
Imports system.ComponentModel
Imports System.Windows.Forms
Imports System.IO

Public Class fontselectorForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Dim i, antal As Integer
        Dim language As String
        Dim singlefont As FontFamily
        Dim installedFonts() As FontFamily

        AvailableFontsListBox.Items.Clear()
        SelectableFontsListBox.Items.Clear()

        Dim fonts As New InstalledFontCollection
        installedFonts = fonts.Families

        For Each singlefont In installedFonts
            AvailableFontsListBox.Items.Add(singlefont.Name)
        Next singlefont

        SelectableFontsListBox.Items.Clear()

        Dim inputFile As StreamReader
        inputFile = File.OpenText("ordramar.ini")
        ' The first line picks the interface language, and any text other than exactly "English"
        ' gives the Swedish texts.
        language = inputFile.ReadLine()

        If language = "English" Then
            setEnglishTexts()
        Else
            setSwedishTexts()
        End If

        ' The count line says how many following lines are read as font names, so it must match
        ' the names written after it; for example, "3" makes the loop read the next three lines.
        antal = CInt(inputFile.ReadLine())

        Dim fontnamn As String

        For i = 0 To antal - 1

            fontnamn = inputFile.ReadLine
            SelectableFontsListBox.Items.Add(fontnamn)

        Next
        inputFile.Close()
    End Sub

    Private Sub CancelBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBtn.Click
        Me.Close()
    End Sub

    Private Sub DelBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelBtn.Click
        If SelectableFontsListBox.SelectedIndex <> -1 Then

            ' Courier New is never removed from the selected list, even when it is selected.
            If SelectableFontsListBox.SelectedItem <> "Courier New" Then
                SelectableFontsListBox.Items.RemoveAt(SelectableFontsListBox.SelectedIndex)
            End If
        End If
    End Sub

    Private Sub AddBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddBtn.Click
        Dim i As Integer
        Try
            Dim testfont As Font
            ' Building a throwaway 30-point font checks that the family can actually be created;
            ' if construction throws, the message box is shown and nothing is added.
            testfont = New Font(AvailableFontsListBox.SelectedItem.ToString(), 30, FontStyle.Regular, GraphicsUnit.Point)
            testfont.Dispose()
        Catch exc As Exception
            MessageBox.Show("Tyvärr kan detta teckensnitt inte användas", "Ordramar 3.1.1", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End Try

        If AvailableFontsListBox.SelectedIndex <> -1 Then ' Kontrollerar att användaren har valt ett teckensnitt
            SelectableFontsListBox.Items.Add(AvailableFontsListBox.SelectedItem)
            ' Ser till att inga dubletter förekommer i listan
            For i = SelectableFontsListBox.Items.Count - 1 To 1 Step -1
                ' Walking backwards from the end compares each item only with the one just before
                ' it and removes the later one, so a removal never shifts an index still to be
                ' visited.
                If SelectableFontsListBox.Items(i - 1).ToString = SelectableFontsListBox.Items(i).ToString Then
                    SelectableFontsListBox.Items.RemoveAt(i)
                End If
            Next
        End If

    End Sub

    Private Sub SaveBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveBtn.Click
        Dim i As Integer
        Dim inputFile As StreamReader
        ' Only the language line is read back, and the reader is closed before CreateText
        ' truncates the same file, so the language survives the rewrite.
        inputFile = File.OpenText("ordramar.ini")
        Dim language As String
        language = inputFile.ReadLine()
        inputFile.Close()

        Dim outputFile As StreamWriter
        outputFile = File.CreateText("ordramar.ini")

        outputFile.WriteLine(language)
        ' With two selected fonts the file becomes the language line, then "2", then the two
        ' names.
        outputFile.WriteLine(SelectableFontsListBox.Items.Count.ToString())

        For i = 0 To (SelectableFontsListBox.Items.Count - 1)
            outputFile.WriteLine(SelectableFontsListBox.Items(i))
        Next
        outputFile.Close()

        ' Stänger en utav de bägge forms ner ( - hela programmet)
        Me.Close()
    End Sub

    '--------- TEXTPROCEDURER -----------
    Private Sub setEnglishTexts()
        SaveBtn.Text = "Save selection         (and quit)"
        Label1.Text = "Add"
        Label2.Text = "Remove"
        CancelBtn.Text = "Cancel                   (do not save)"
        Label3.Text = "Available fonts"
        Label4.Text = "Selected fonts"
        Me.Text = "Select set of fonts"

    End Sub

    Private Sub setSwedishTexts()
        SaveBtn.Text = "Spara inställningar         (och avsluta)"
        Label1.Text = "Lägg till"
        Label2.Text = "Ta bort"
        CancelBtn.Text = "Avbryt               (spara inte)"
        Label3.Text = "Tillgängliga teckensnitt"
        Label4.Text = "Valda teckensnitt"
        Me.Text = "Välj uppsättning av teckensnitt"

    End Sub
End Class
