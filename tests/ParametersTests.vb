''' <summary>
''' Checks Form1's parameter handling: saving with Button3 and loading with Button1 through a file
''' of Name|value lines, resetting with Button5, the plate height note, the non-numeric row message,
''' and the bevel checkbox hiding the pitch list. Saved values are loaded into a freshly shown form,
''' so only the file can carry them over.
''' </summary>
Public Class ParametersTests
    Inherits FormTest

    <Test>
    Public Sub SaveThenLoadBringsBackTextBoxesCheckBoxAndRoofPitch()
        Dim file = IO.Path.Combine(Folder, "roof.CFG")
        Box("TextBox1").Text = "120"
        Box("TextBox11").Text = "9"
        Box("TextBox12").Text = ""
        Check("CheckBox1").Checked = True
        Box("ComboBox1").Text = "45.00" & Chr(176)
        Assert.AreEqual(0, Click("Button3", file))
        Assert.AreEqual("Parameters Saved To " & file, Box("Notes").Text)
        ' Disposing and showing anew gives a form with start-up values; TearDown then disposes
        ' this second form.
        Form.Dispose()
        ShowForm()
        Assert.AreEqual(0, Click("Button1", file))
        Assert.AreEqual("120", Box("TextBox1").Text)
        Assert.AreEqual("9", Box("TextBox11").Text)
        Assert.AreEqual("", Box("TextBox12").Text, "an empty box comes back empty")
        Assert.IsTrue(Check("CheckBox1").Checked)
        Assert.AreEqual("45.00" & Chr(176), Box("ComboBox1").Text)
        Assert.AreEqual("Parameters Reloaded", Box("Notes").Text.Trim())
    End Sub

    <Test>
    Public Sub LoadLineWithoutDelimiterGetsMessage()
        Dim file = IO.Path.Combine(Folder, "bad.CFG")
        IO.File.WriteAllText(file, "TextBox1|80" & vbCrLf & "no delimiter here" & vbCrLf)
        ' One message box for the line without a delimiter, while the well-formed line before it
        ' is still applied.
        Assert.AreEqual(1, Click("Button1", file))
        Assert.AreEqual("80", Box("TextBox1").Text)
    End Sub

    <Test>
    Public Sub RestoreGivesStartUpValues()
        ' Snapshots each control as name, text and, for checkboxes, checked state; Notes is left
        ' out because Restore writes the plate height there.
        Dim values = Function() Form.Controls.Cast(Of Control).Select(Function(c) c.Name & "=" & c.Text & If(TypeOf c Is CheckBox, CStr(CType(c, CheckBox).Checked), "")).Where(Function(s) Not s.StartsWith("Notes=")).ToList()
        Dim startUp = values()
        For Each name In {"TextBox1", "TextBox2", "TextBox5", "TextBox7", "TextBox12", "TextBox17"}
            Box(name).Text = "3"
        Next
        Box("ComboBox1").Text = "60.00"
        Check("CheckBox1").Checked = True
        Check("CheckBox2").Checked = False
        Check("CheckBox3").Checked = True
        Click("Button5")
        Dim restored = values()
        CollectionAssert.AreEqual(startUp, restored)
        Assert.IsTrue(Box("ComboBox1").Visible)
        Assert.AreEqual("Shingle Plate Height will be 76.90", Box("Notes").Text)
    End Sub

    <Test>
    Public Sub PlateHeightNoteFollowsRowsOffsetAndLength()
        ' The expected heights fit (rows − 1) × offset + length: 14 × 5 + 6.90 = 76.90 at start,
        ' 10 × 5 + 6.90 = 56.90 here, 10 × 4 + 6.90 = 46.90, then 10 × 4 + 7.10 = 47.10.
        Box("TextBox2").Text = "11"
        Assert.AreEqual("Shingle Plate Height will be 56.90", Box("Notes").Text)
        Box("TextBox7").Text = "4.00"
        Assert.AreEqual("Shingle Plate Height will be 46.90", Box("Notes").Text)
        Box("TextBox5").Text = "7.10"
        Assert.AreEqual("Shingle Plate Height will be 47.10", Box("Notes").Text)
    End Sub

    <Test>
    Public Sub NonNumericRowsGetsMessage()
        ' The answerer must exist before the text changes, since the message box opens during that
        ' assignment and its timer closes it.
        Using answerer As New DialogAnswerer()
            Box("TextBox2").Text = "x"
            Assert.AreEqual(1, answerer.MessageBoxes)
        End Using
    End Sub

    <Test>
    Public Sub BevelTopEdgeShowsOrHidesRoofPitch()
        Check("CheckBox2").Checked = False
        Assert.IsFalse(Box("ComboBox1").Visible)
        Assert.IsFalse(Box("Label9").Visible)
        Check("CheckBox2").Checked = True
        Assert.IsTrue(Box("ComboBox1").Visible)
        Assert.IsTrue(Box("Label9").Visible)
    End Sub
End Class
