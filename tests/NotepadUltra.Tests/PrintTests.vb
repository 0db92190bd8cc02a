Imports System.Drawing.Printing
Imports System.Text.RegularExpressions

''' <summary>
''' Printing is tested on a 200-line file, long enough to need more than one page; TearDown disposes
''' the previews and dialogs so none is left for the next test.
''' </summary>
Public Class PrintTests
    <TearDown>
    Public Sub CloseForms()
        CloseAll()
    End Sub

    Private Sub OpenLongFile()
        OpenWindow()
        File.WriteAllLines(Path.Combine(Docs, "long.txt"), Enumerable.Range(1, 200).Select(Function(i) "line " & i & " of the long file"))
        ' The list is refreshed so the new file is in the sidebar before SelectEntry looks it up.
        Window.RefreshFileList.PerformClick()
        SelectEntry("long.txt")
    End Sub

    <Test>
    Public Sub ThePreviewPagesThroughTheWholeText()
        OpenLongFile()
        ' A preview controller keeps the pages in memory, so Print runs the page handler to the
        ' end without a printer, and the page count can be read afterwards.
        Dim preview As New PreviewPrintController()
        Window.PrintDocumentThingy.PrintController = preview
        Window.PrintDocumentThingy.Print()
        Assert.That(preview.GetPreviewPageInfo().Length, [Is].GreaterThan(1))
    End Sub

    <Test>
    Public Sub PrintingLeavesAPdfOfEveryLine()
        OpenLongFile()
        Dim pdfs = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' Files already in the PDF folder are noted, so only a PDF made by this print counts.
        Dim before = If(Directory.Exists(pdfs), Directory.GetFiles(pdfs), {})
        ' A Cancel first: the print after it still goes to the printer.
        Dim shown = Answer("Close", "Cancel")
        Window.PrintToolStripMenuItem.PerformClick()
        shown = Answer("Close", "OK")
        Window.PrintToolStripMenuItem.PerformClick()
        ' Only the second Answer's list is counted: the preview closed with "Close" and the print
        ' dialog accepted with "OK".
        Assert.That(shown.Count, [Is].EqualTo(2), "the preview and the print dialog")
        Dim pdf As String = Nothing
        Assert.That(WaitFor(Function()
                                pdf = If(Directory.Exists(pdfs), Directory.GetFiles(pdfs).Except(before).FirstOrDefault(), Nothing)
                                Return pdf IsNot Nothing
                            End Function, 30), "no PDF was printed")
        ' The PDF may still be being written when it first appears, so there is a pause before it
        ' is read.
        Pump(2000)
        Dim text = New Process With {.StartInfo = New ProcessStartInfo("pdftotext", """" & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}}
        text.Start()
        Dim printed = Regex.Matches(text.StandardOutput.ReadToEnd(), "line (\d+) ").Cast(Of Match).Select(Function(m) CInt(m.Groups(1).Value)).Distinct()
        Assert.That(printed, [Is].EquivalentTo(Enumerable.Range(1, 200)))
        ' The program runs until its last form closes, so the previews leave none open behind them.
        Assert.That(Application.OpenForms.Cast(Of Form), [Is].EqualTo({Window}))
    End Sub

    <Test>
    Public Sub PageSetupOpensForTheDocument()
        OpenWindow()
        Dim shown = Answer("OK")
        Window.PageSetup.PerformClick()
        Assert.That(shown.Count, [Is].EqualTo(1))
    End Sub
End Class
