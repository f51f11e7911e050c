Imports Xunit.Abstractions
Imports Xunit.Sdk

''' <summary>Runs a class's tests in the order of their names.</summary>
Public Class ByName
    Implements ITestCaseOrderer

    Public Function OrderTestCases(Of TTestCase As ITestCase)(ByVal TestCases As IEnumerable(Of TTestCase)) As IEnumerable(Of TTestCase) Implements ITestCaseOrderer.OrderTestCases
        Return TestCases.OrderBy(Function(t) t.TestMethod.Method.Name)
    End Function
End Class
