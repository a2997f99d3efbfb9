Imports IRMProxies.ibm.com
Imports Xunit

Public Class RuleTests

    <Fact>
    Public Sub IdThatCannotConvertThrowsBeforeSending()
        Dim design As IFilePlanDesignControllerEJBBeanService = New FilePlanDesignControllerEJBBeanService() With {.Url = "http://127.0.0.1:1/IRMWebServices/services/FilePlanDesignControllerEJBBean"}
        Assert.Throws(Of InvalidCastException)(Function() design.getFilePlanViewByID("abc"))
    End Sub
End Class
