''' <summary>One server for all page tests: started once, as the README starts it.</summary>
<CollectionDefinition("page")>
Public Class PageCollection
    Implements ICollectionFixture(Of PageServer)
End Class

''' <summary>
''' xUnit creates the PageServer fixture once for the "page" collection and passes it to each test's
''' constructor.
''' </summary>
<Collection("page")>
Public Class PageTests
    Private ReadOnly S As PageServer

    Public Sub New(server As PageServer)
        S = server
    End Sub

    <Fact>
    Public Sub ServesTheWholeControlTreeAndPostsBack()
        Dim html As String = S.Send(S.PageUrl(), Nothing)
        ' Assert.Matches treats each id="…" string as a pattern that must occur in the first GET's
        ' HTML.
        For Each id In {"form1", "ExmEntry", "Exam", "Order", "Perio", "Diagnosis", "updPanel1", "btSave", "btDelSave", "btDeleteTempImg", "opnDentType", "grdItemSelection"}
            Assert.Matches("id=""" & id & """", html)
        Next
        Assert.Equal("ExmEntry", PageServer.FormFields(html)("hidActiveMenu"))
        ' An empty event target posts the form as rendered, with no changes.
        Dim back As String = S.PostBack(S.PageUrl(), html, "")
        Assert.Contains("id=""updPanel1""", back)
    End Sub
End Class
