''' <summary>
''' Runs the shingle generator through Button4 and checks the script it writes: header lines, one
''' marker per row, the shingle count echoed in Notes, the bevel polygon, row ends against the plate
''' width, bevel state left from an earlier run, and decimal points under a comma culture. Each test
''' goes through Generate, which lets DialogAnswerer type the path into the save dialog and then
''' reads the file back from the per-test temp folder.
''' </summary>
Public Class GenerateTests
    Inherits FormTest

    ''' <summary>
    ''' Fails if any message box appears, so a run that reports an input error cannot pass as a
    ''' written script; the file lands under Folder, which TearDown deletes.
    ''' </summary>
    Private Function Generate(Optional name As String = "roof.scad") As String()
        Dim file = IO.Path.Combine(Folder, name)
        Assert.AreEqual(0, Click("Button4", file))
        Return IO.File.ReadAllLines(file)
    End Function

    <Test>
    Public Sub DefaultsWriteHeaderRowsAndShingleCount()
        Dim script = Generate()
        CollectionAssert.IsSubsetOf({"//Shingle Plate Width = 100", "//Number of Rows = 15", "//Maximum Shingle Length = 6.90", "//Roof Pitch = 30.00", "//Shingles Top Bevel Check Status = True"}, script)
        Assert.AreEqual(15, script.Count(Function(l) l.StartsWith("//Row Number ")))
        Dim cubes = script.Count(Function(l) l.StartsWith("   {cube(["))
        Assert.AreEqual("Shingle Count = " & cubes & vbCrLf & "Process completed", Box("Notes").Text.Trim())
        ' The expected bevel keeps height over width at 1.7 / 2.944 ≈ 0.577, which is tan 30°.
        CollectionAssert.Contains(script, "polygon(points=[ [0,0], [2.944,0], [2.944,1.7], [0,0] ]);", "the 30 degree pitch cuts a top bevel at that angle")
    End Sub

    <Test>
    Public Sub WithoutRaggedRightNoRowPassesPlateWidth()
        Dim lastEnd As Decimal = -1
        Dim leftEdge As Decimal
        Dim rowEnds As New List(Of Decimal)
        ' The appended marker flushes the last row; lastEnd starts at -1, so the first marker,
        ' seen before any cube, records nothing.
        For Each line In Generate().Concat({"//Row Number end"})
            If line.StartsWith("//Row Number ") AndAlso lastEnd >= 0 Then
                rowEnds.Add(lastEnd)
            ElseIf line.StartsWith("translate([") AndAlso line.EndsWith("])") Then
                ' Offset 11 skips "translate([" and offset 10 below skips the indented "{cube([";
                ' a row's end is the last cube's left edge plus its width.
                leftEdge = CDec(line.Substring(11).Split(","c)(0))
            ElseIf line.StartsWith("   {cube([") Then
                lastEnd = leftEdge + CDec(line.Substring(10).Split(","c)(0))
            End If
        Next
        ' A row stops short by less than the horizontal offset that would start another shingle.
        Assert.AreEqual(15, rowEnds.Count)
        Assert.That(rowEnds, Has.All.InRange(99.5D, 100D))
        Assert.That(rowEnds, Has.Some.EqualTo(100D), "a shingle cut at the plate width ends exactly there")
    End Sub

    <Test>
    Public Sub FlatPitchAfterBeveledRunLeavesNoBevel()
        ' The first run leaves beveled state on the same form, so the flat run shows whether any
        ' of it carries over.
        Generate("pitched.scad")
        Box("ComboBox1").Text = "00.00" & Chr(176) & " - Flat"
        Dim script = Generate("flat.scad")
        Assert.That(script, Has.None.StartsWith("//top bevel"))
        Assert.AreEqual("   polygon(points =[ [0, 0], [2.01, 0], [2.01, 0], [0, 0] ]);", script.Last(Function(l) l.StartsWith("   polygon(")))
    End Sub

    <Test>
    Public Sub CommaDecimalCultureStillWritesPeriodsInScript()
        Dim userCulture = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            For Each textBox In Form.Controls.OfType(Of TextBox)()
                textBox.Text = textBox.Text.Replace(".", ",")
            Next
            Dim script = Generate()
            CollectionAssert.IsSubsetOf({"translate([0, 3.45, 0])", "{cube([100, 73.45, 2.00]);}", "polygon(points=[ [0,0], [2.944,0], [2.944,1.7], [0,0] ]);"}, script)
        Finally
            ' Restored in Finally so a failed assertion cannot leave later tests running under the
            ' German culture.
            Threading.Thread.CurrentThread.CurrentCulture = userCulture
        End Try
    End Sub

    <Test>
    Public Sub NonNumericFieldAbortsWithMessageAndWritesNothing()
        Box("TextBox4").Text = ""
        Dim file = IO.Path.Combine(Folder, "roof.scad")
        Assert.AreEqual(1, Click("Button4", file))
        Assert.AreEqual("Process Aborted due to data entry errors", Box("Notes").Text)
        Assert.IsFalse(IO.File.Exists(file))
    End Sub
End Class
