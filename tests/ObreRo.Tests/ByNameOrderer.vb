Imports Xunit.Abstractions
Imports Xunit.Sdk

''' <summary>
''' The test classes, and the tests of each, run in the order of their names: the tests share the server
''' stand-in's store, and xUnit's own order changes from one build to the next.
''' </summary>
Public Class ByNameOrderer
    Implements ITestCaseOrderer, ITestCollectionOrderer

    Public Function OrderTestCases(Of TTestCase As ITestCase)(ByVal testCases As IEnumerable(Of TTestCase)) As IEnumerable(Of TTestCase) Implements ITestCaseOrderer.OrderTestCases
        Return testCases.OrderBy(Function(t) t.TestMethod.Method.Name, StringComparer.Ordinal).ThenBy(Function(t) t.DisplayName, StringComparer.Ordinal)
    End Function

    Public Function OrderTestCollections(ByVal testCollections As IEnumerable(Of ITestCollection)) As IEnumerable(Of ITestCollection) Implements ITestCollectionOrderer.OrderTestCollections
        Return testCollections.OrderBy(Function(c) c.DisplayName, StringComparer.Ordinal)
    End Function

End Class
