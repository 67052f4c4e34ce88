Imports Microsoft.VisualStudio.TestTools.UnitTesting

''' <summary>
''' Tests of the job and the enums.
''' </summary>
<TestClass>
Public Class ReportTests
    <TestMethod>
    Sub ExampleHandsDataToReport()
        ' GetTempFileName creates an empty file, which GetReport then overwrites.
        Dim lcFile = IO.Path.GetTempFileName()
        ExampleProcess.Main({"Sales.rpt", lcFile, "2026-12"})
        Assert.AreEqual("Sales.rpt Pdf: 2026-12", IO.File.ReadAllText(lcFile))
    End Sub

    <TestMethod>
    Sub EnumsKeepStoredValues()
        Assert.AreEqual(1, CInt(R_eReportOutput.Rpt))
        ' The zero value of R_eReportPriority matches none of its members.
        Assert.IsFalse([Enum].IsDefined(New R_eReportPriority))
        ' Created must keep the value zero to stay the default.
        Assert.AreEqual(R_eReportStatus.Created, New R_eReportStatus)
    End Sub
End Class
