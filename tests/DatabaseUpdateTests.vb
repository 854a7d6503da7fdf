Imports FensaTia

Public Class DatabaseUpdateTests
    Inherits TestBase

    <Fact>
    Public Sub DatabseUpdateAddsTablesColumnsAndSeedsOnce()
        ' This class has no constructor that calls DatabseUpdate, so group 50 is absent until the
        ' call below.
        Dim rs As DAO.Recordset = cnDao.OpenRecordset("Select * From AccountsGroup Where AccountsGroupID=50")
        Assert.True(rs.EOF)
        DatabseUpdate()
        rs = cnDao.OpenRecordset("Select * From AccountsGroup Where AccountsGroupID=50")
        Assert.Equal("Doctor", rs("AccountsGroupName").Value)
        rs = cnDao.OpenRecordset("Select * From Account Where AccountID=14")
        Assert.Equal("Commission on Sales", rs!AccountName.Value)
        ' These selects fail unless the named tables and columns exist, so opening them checks the
        ' schema changes.
        cnDao.OpenRecordset("Select PatientID, Mobile From Patient").Close()
        cnDao.OpenRecordset("Select WBC, PLCR From CBCDetails").Close()
        Assert.True(cnDao.OpenRecordset("Select VoucherID, SubType From CBCVoucher").EOF)
        Assert.True(cnDao.OpenRecordset("Select PartyID, Profit, OT5, AgeType From [Transaction]").EOF)
        cnDAOPrinting.OpenRecordset("Select P5 From Printing2").Close()

        ' A second run must not seed the Doctor group or account 14 again; each still has exactly
        ' one row.
        DatabseUpdate()
        Assert.Equal(1, cnDao.OpenRecordset("Select * From AccountsGroup Where AccountsGroupID=50").RecordCount)
        Assert.Equal(1, cnDao.OpenRecordset("Select * From Account Where AccountID=14").RecordCount)
    End Sub
End Class
