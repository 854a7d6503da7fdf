' Masters the tests need, written as the master forms write them.
Imports FensaTia
''' <summary>
''' Each helper writes straight through cnDao, so the databases must already be open; the tests'
''' base class opens them in its constructor.
''' </summary>
Module TestData
    Sub AddAccount(ByVal nID As Integer, ByVal sName As String, ByVal nGroup As Integer, Optional ByVal sMobile As String = "")
        Dim rs As DAO.Recordset = cnDao.OpenRecordset("Select * From Account")
        rs.AddNew()
        rs!AccountID = nID
        rs!AccountName = sName
        rs!AccountsGroupID = nGroup
        rs!Mobile = sMobile
        rs.Update()
    End Sub

    ' oTests: TestID, TestName pairs; each test's range is 1 to 10.
    Sub AddGroup(ByVal nID As Integer, ByVal sName As String, ByVal nCost As Double, ByVal oTests As Object())
        ' The group row, with its cost, is written before its tests.
        Dim rs As DAO.Recordset = cnDao.OpenRecordset("Select * From SubGroup")
        rs.AddNew()
        rs!SubGroupID = nID
        rs!SubGroupName = sName
        rs!Cost = nCost
        rs.Update()
        rs = cnDao.OpenRecordset("Select * From Test")
        ' The array is walked two items at a time, so an odd length fails on the missing name. ON1
        ' takes the even index: {101, "Haemoglobin", 102, "Platelets", 103, "PCV"} gives 0, 2 and
        ' 4, which keeps the tests in the order given.
        For i As Integer = 0 To oTests.Length - 1 Step 2
            rs.AddNew()
            rs!TestID = oTests(i)
            rs!TestName = oTests(i + 1)
            rs!SubGroupID = nID
            rs!SubGroupName = sName
            rs!NormalRange = "1 - 10"
            rs!LowerRange1 = 1
            rs!UpperRange1 = 10
            rs!ON1 = i
            rs.Update()
        Next
    End Sub

    Sub AddPackage(ByVal nID As Integer, ByVal sName As String, ByVal nPrice As Double, ByVal oGroups As Integer())
        Dim rs As DAO.Recordset = cnDao.OpenRecordset("Select * From SubGroup")
        ' A package is stored as one SubGroup row per included group, all sharing the package's ID
        ' and marked "P". Each group's name is read from that group's own row, so the groups must
        ' be added first, or there is no row to read.
        For Each nGroup As Integer In oGroups
            rs.AddNew()
            rs!SubGroupID = nID
            rs!SubGroupName = sName
            rs!UnderSubGroupID = nGroup
            rs!UnderSubGroupName = cnDao.OpenRecordset("Select SubGroupName From SubGroup Where SubGroupID=" & nGroup)!SubGroupName
            rs!SubGroupType = "P"
            rs.Update()
        Next
        rs = cnDao.OpenRecordset("Select * From Package")
        rs.AddNew()
        rs!SubGroupID = nID
        rs!SubGroupName = sName
        ' The package's price is kept in Package.ON1.
        rs!ON1 = nPrice
        rs.Update()
    End Sub

    Sub AddFormula(ByVal nTestID As Integer, ByVal sFormula As String)
        Dim rs As DAO.Recordset = cnDao.OpenRecordset("Select * From Formula")
        rs.AddNew()
        rs!TestID = nTestID
        rs!FormulaName = sFormula
        rs.Update()
    End Sub

    ' Holds a column to Jet's Text(255) size, which the SQLite files don't keep: a longer value
    ' can't be written, as in Jet.
    Sub LimitText(ByVal sTable As String, ByVal sColumn As String)
        ' The trigger's name is built from the table and column names, so a second call for the
        ' same pair fails because the trigger already exists. It checks inserts only; Raise(Abort)
        ' cancels the insert with Jet's message, which tests then find among the shown boxes.
        cnDao.Execute("Create Trigger [Limit" & sTable & sColumn & "] Before Insert On [" & sTable & "] When length(NEW.[" & sColumn & "]) > 255 Begin Select Raise(Abort, 'The field is too small to accept the amount of data you attempted to add.'); End")
    End Sub

    Function Count(ByVal sql As String) As Integer
        ' The count is the recordset's RecordCount for the query, as the tests compare it.
        Return cnDao.OpenRecordset(sql).RecordCount
    End Function

    ' Calls a form's event handler as the control would.
    Sub Raise(ByVal f As Form, ByVal sHandler As String, ByVal e As EventArgs)
        ' The handler is looked up by its exact name among non-public instance methods, and the
        ' form itself is passed as the sender. A misspelt or public handler is not found, and the
        ' call then fails on Nothing.
        f.GetType().GetMethod(sHandler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {f, e})
    End Sub
End Module
