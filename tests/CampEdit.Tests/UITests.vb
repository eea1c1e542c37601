Public Class UITests
    <Fact>
    Public Sub MessageBoxesAndFileDialogsAreAnswered()
        Dim name As String = Path.Combine(Path.GetTempPath, "ui-test.txt")
        File.WriteAllText(name, "x")
        UI.Run(Sub()
                   UI.Answers.Enqueue(DialogResult.No)
                   Assert.Equal(MsgBoxResult.No, MsgBox("Save?", MsgBoxStyle.YesNo, "Q"))
                   UI.FileAnswers.Enqueue(name)
                   Dim d As New OpenFileDialog
                   Assert.Equal(DialogResult.OK, d.ShowDialog())
                   Assert.Equal(name, d.FileName)
               End Sub)
        Assert.Contains("Q: Save?", UI.Messages)
    End Sub
End Class
