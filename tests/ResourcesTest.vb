''' <summary>
''' Loads each listed bitmap resource and checks that every one measures 16 by 16 pixels.
''' </summary>
Public Class ResourcesTest
    <Fact>
    Public Sub EachBitmapIsEmbedded()
        For Each image In {My.Resources.dossierexpresso_icon, My.Resources.explor1, My.Resources.prev, My.Resources.retour2, My.Resources.undo11}
            Assert.Equal(New System.Drawing.Size(16, 16), image.Size)
        Next
    End Sub
End Class
