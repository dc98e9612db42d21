Public Class HlavniFormTests

    Private Shared ReadOnly Header As String() = {"20", "20", "Start", "Vlastni", "-7650029", "-16776961", "-16751616", "-65536", "-1", "-16777216", "-65536", "65"}

    <Fact>
    Public Sub StartCreatesDatabaseWithDefaults()
        Ui.Run(Sub()
                   Ui.StartMain()
                   Ui.CloseMain()
               End Sub)
        Assert.Equal(Header, File.ReadAllLines("database.dat").Take(12).ToArray())
        Assert.Contains("Vytvářím nový soubor database.dat.", Ui.Seen)
    End Sub
End Class
