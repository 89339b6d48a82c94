Imports System.IO
Imports BrinoRen

Public Class GrunnarTests
    <Fact>
    Public Sub Builds()
        Assert.NotNull(GetType(Grunnar))
    End Sub
End Class
