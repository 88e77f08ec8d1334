''' <summary>
''' Checks through OnUi that the main form shows, is captioned strVerString, and that its input box
''' uses fntSegoe's first font family.
''' </summary>
<Collection("Program")>
Public Class StartTests
    <Fact>
    Public Sub StartShowsTheMainWindowInTheEmbeddedFont()
        OnUi(Sub()
                 Assert.True(FormControl.Visible)
                 Assert.Equal(strVerString, FormControl.Text)
                 Assert.Equal(fntSegoe.Families(0).Name, FormControl.txbInput.Font.Name)
             End Sub)
    End Sub
End Class
