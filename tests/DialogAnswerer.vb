''' <summary>
''' Answers the program's dialogs while it runs: under Mono the file dialogs and message boxes are
''' forms in Application.OpenForms, so a timer fills each file dialog's name box and presses Save
''' or Open, and closes each message box, counting them.
''' </summary>
Public Class DialogAnswerer
    Implements IDisposable
    Private ReadOnly FileName As String
    Public MessageBoxes As Integer
    Private ReadOnly Ticker As New Timer With {.Interval = 100}

    Public Sub New(Optional fileName As String = "")
        Me.FileName = fileName
        AddHandler Ticker.Tick, AddressOf Answer
        Ticker.Start()
    End Sub

    Private Sub Answer(sender As Object, e As EventArgs)
        For Each dialog As Form In Application.OpenForms.Cast(Of Form).ToList()
            If TypeOf dialog Is RoofingShakeShingles.Form1 Then Continue For
            Dim nameBox = dialog.Controls.OfType(Of ComboBox).FirstOrDefault(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
            If nameBox Is Nothing Then
                MessageBoxes += 1
                dialog.Close()
            Else
                nameBox.Text = FileName
                dialog.Controls.OfType(Of Button).First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Dispose()
    End Sub
End Class

''' <summary>Shows Form1 as the program does and reaches its controls by name.</summary>
Public MustInherit Class FormTest
    Protected Form As RoofingShakeShingles.Form1
    Protected Folder As String

    <SetUp>
    Public Sub MakeFolderAndShowForm()
        Folder = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(Folder)
        ShowForm()
    End Sub

    Protected Sub ShowForm()
        Form = New RoofingShakeShingles.Form1()
        Form.Show()
    End Sub

    <TearDown>
    Public Sub CloseForm()
        Form.Dispose()
        IO.Directory.Delete(Folder, True)
    End Sub

    Protected Function Box(name As String) As Control
        Return Form.Controls(name)
    End Function

    Protected Function Check(name As String) As CheckBox
        Return Form.Controls(name)
    End Function

    ''' <summary>Clicks a button, answering its dialogs with the file name; returns the message boxes closed.</summary>
    Protected Function Click(button As String, Optional fileName As String = "") As Integer
        Using answerer As New DialogAnswerer(fileName)
            CType(Form.Controls(button), Button).PerformClick()
            Return answerer.MessageBoxes
        End Using
    End Function
End Class
