Public Class MainTests
    Inherits ProgramTest

    <Fact>
    Public Sub StartFillsTreeWithGeneralThenEachGroup()
        StartMain()
        Assert.Equal("General(ann,bob,cat,dan) Friends(ann,cat) Work(bob)", Tree())
    End Sub
End Class
