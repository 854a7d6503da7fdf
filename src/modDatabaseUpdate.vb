''' <summary>
''' Brings an older database up to the current layout by running a fixed list of table and column
''' changes, mostly on cnDao with a few on cnDAOPackage and cnDAOPrinting. Each statement sits
''' behind On Error Resume Next and Err.Clear, so one that fails is skipped and the rest still run.
''' A common cause of failure is a table or column that already exists, which lets the routine be
''' called on every start. After the schema steps it checks for two seed rows and calls the two Add
''' functions below to insert whichever is missing.
''' </summary>
Module modDatabaseUpdate
    Function DatabseUpdate()
        ' From here on, errors resume at the next statement. Err.Clear after each step empties the
        ' error state left by a failed change, so it does not carry into the next step.
        On Error Resume Next
        cnDao.Execute("ALTER Table [Test] ADD [PurchasePrice] Double")
        Err.Clear()
        On Error Resume Next
        cnDao.Execute("ALTER Table [Company] ADD [HeaderImage] LongBinary,[FooterImage] LongBinary,[SignatureImage] LongBinary")
        Err.Clear()
        On Error Resume Next
        cnDao.Execute("ALTER Table [Transaction] ADD [PartyID] Double,PartyName Text(255),PurchasePrice Double,Profit Double")
        Err.Clear()
        On Error Resume Next
        ' TransactionID is added in its own statement, so it still lands on a table where the
        ' four-column change above failed.
        cnDao.Execute("ALTER Table [Transaction] ADD [TransactionID] Double")
        Err.Clear()
        On Error Resume Next
        cnDao.Execute("Create Table TestRates(PartyID Double,PartyName Text(255),TestID Double,TestName Text(255),PurchasePrice Double)")
        Err.Clear()
        On Error Resume Next
        cnDao.Execute("Create Table SubGroup(SubGroupID Double,SubGroupName Text(255))")
        Err.Clear()
        On Error Resume Next
        cnDao.Execute("Create Table VatJournal(VatID Double,Tax Text(255),Details Memo,Amount Double,Description Memo,OM1 Memo,OM2 Memo,OM3 Memo,OM4 Memo,OM5 Memo,OM6 Memo,OM7 Memo,OM8 Memo,OM9 Memo,OM10 Memo,ON1 Double,ON2 Double,ON3 Double,ON4 Double,ON5 Double,ON6 Double,ON7 Double,ON8 Double,ON9 Double,ON10 Double,OT1 Text(255),OT2 Text(255),OT3 Text(255),OT4 Text(255),OT5 Text(255))")
        Err.Clear()
        On Error Resume Next
        cnDao.Execute("ALTER Table [SubGroup] ADD Cost Double,ShortName Text(255),PrintName Text(255),Method Memo,Notes Memo")
        Err.Clear()
        On Error Resume Next
        cnDao.Execute("ALTER Table [SubGroup] ADD TestGroupID Double,TestGroupName Text(255)")
        Err.Clear()
        On Error Resume Next
        cnDao.Execute("ALTER Table [Test] ADD MCHNormalRange Memo,MCHLowerRange Double,MCHUpperRange Double,FCHNormalRange Memo,FCHLowerRange Double,FCHUpperRange Double,TestMethod Text(255)")
        Err.Clear()
        On Error Resume Next
        cnDao.Execute("ALTER Table [Test] ADD ON6 Double,ON7 Double,ON8 Double,ON9 Double,ON10 Double")
        Err.Clear()
        On Error Resume Next
        cnDao.Execute("ALTER Table [Options] ADD ON1 Double,ON2 Double,ON3 Double,ON4 Double,ON5 Double,ON6 Double,ON7 Double,ON8 Double,ON9 Double,ON10 Double")
        Err.Clear()
        On Error Resume Next
        cnDao.Execute("Create Table Package(TestGroupID Double,TestGroupName Text(255),SubGroupID Double,SubGroupName Text(255),ON1 Double)")
        Err.Clear()
        On Error Resume Next
        cnDao.Execute("ALTER Table [Transaction] ADD OT1 Text(255),OT2 Text(255),OT3 Text(255),OT4 Text(255),OT5 Text(255)")
        Err.Clear()
        On Error Resume Next
        ' The video tables and the Develop column belong to the database behind cnDAOPackage, not
        ' the main one.
        cnDAOPackage.Execute("Create Table VideosLink(VideoID Number,SerialNo Number,Title Memo,VideoLink Memo,Description Memo,ReleaseDate DateTime)")
        Err.Clear()
        On Error Resume Next
        cnDAOPackage.Execute("Create Table MainVideos(VideoID Number,SerialNo Number,Title Memo,VideoLink Memo,Description Memo,ReleaseDate DateTime)")
        Err.Clear()
        On Error Resume Next
        cnDAOPackage.Execute("ALTER Table [Develop] ADD VideoLink Memo")
        Err.Clear()
        On Error Resume Next
        ' Seed rows come after the schema steps. An empty result for group 50 means the Doctor
        ' group has not been added yet, so it is created; an existing row leaves it untouched, so
        ' repeated runs add no duplicate.
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select * From AccountsGroup Where AccountsGroupID=50")
        If rs.EOF Then
            GetDoctorAccountGroupAdd()
        End If
        rs.Close()
        Err.Clear()
        On Error Resume Next
        ' Same check for account 14: the Commission on Sales account is only created when no row
        ' with that ID exists.
        rs = cnDao.OpenRecordset("Select * From Account Where AccountID=14")
        If rs.EOF Then
            GetCommisionAccountAdd()
        End If
        rs.Close()
        Err.Clear()
        On Error Resume Next
        ' CBCVoucher holds the voucher-level amounts and CBCDetails the individual result columns,
        ' both keyed by VoucherID and carrying the same patient and machine columns.
        cnDao.Execute("Create Table CBCVoucher(VoucherID Double,EntryDate DateTime,TransactionType Text(255),VchNo Double,Title Text(255),PatientName Text(255),MobileNo Text(255),Age Text(255),AgeType Text(255),Gender Text(255),DoctorID Double,DoctorName Text(255),LongNarration Memo,BasicAmount Double,ExtraCharges Double,DiscountPercentage Double,DiscountAmount Double,TotalAmount Double,ReceiptAmt Double,BalanceAmt Double,MachineType Text(255),Model Text(255),SubType Text(255))")
        Err.Clear()
        On Error Resume Next
        cnDao.Execute("Create Table CBCDetails(VoucherID Double,EntryDate DateTime,TransactionType Text(255),VchNo Double,Title Text(255),PatientName Text(255),MobileNo Text(255),Age Text(255),AgeType Text(255),Gender Text(255),DoctorID Double,DoctorName Text(255),WBC Text(255),LYM Text(255),MXD Text(255),NEUT Text(255),LYM1 Text(255),MXD1 Text(255),NEUT1 Text(255),RBC Text(255),HGB Text(255),HCT Text(255),MCV Text(255),MCH Text(255),MCHC Text(255),RDWSD Text(255),RDWCV Text(255),PLT Text(255),MPV Text(255),PDW Text(255),PCT Text(255),PLCR Text(255),MachineType Text(255),Model Text(255),SubType Text(255))")
        Err.Clear()
        On Error Resume Next
        cnDao.Execute("ALTER Table [Transaction] ADD [TestMethod] Memo,[SubGroupMethod] Memo,[SubGroupNotes] Memo")
        Err.Clear()
        On Error Resume Next
        cnDao.Execute("ALTER Table [Test] ADD [SubGroupMethod] Memo,[SubGroupNotes] Memo")
        Err.Clear()
        On Error Resume Next
        cnDao.Execute("ALTER Table [Transaction] ADD [AgeType] Text(255)")
        Err.Clear()
        On Error Resume Next
        cnDao.Execute("ALTER Table [Voucher] ADD [AgeType] Text(255)")
        Err.Clear()
        On Error Resume Next
        ' The five binary columns go to Printing2 in the database behind cnDAOPrinting.
        cnDAOPrinting.Execute("ALTER Table [Printing2] ADD [P1] LongBinary,[P2] LongBinary,[P3] LongBinary,[P4] LongBinary,[P5] LongBinary")
        Err.Clear()
        On Error Resume Next
        cnDao.Execute("ALTER Table [SubGroup] ADD [PrintSrNo] Double")
        Err.Clear()
        On Error Resume Next
        cnDao.Execute("ALTER Table [SubGroup] ADD [UnderSubGroupID] Double,[UnderSubGroupName] Text(255),SubGroupType Text(255),[ON1] Double,[ON2] Double,[ON3] Double,[ON4] Double,[ON5] Double")
        Err.Clear()
        On Error Resume Next
        ' Patient is the only table here given an AutoIncrement primary key, so the database
        ' numbers its rows itself.
        cnDao.Execute("Create Table Patient(PatientID AutoIncrement CONSTRAINT PrimaryKey PRIMARY KEY,Title Text(50),PatientName Text(255),Age Text(50),AgeType Text(50),Gender Text(50),Mobile Text(50),OT1 Text(255),OT2 Text(255),OT3 Text(255),OT4 Text(255),OT5 Text(255),[ON1] Double,[ON2] Double,[ON3] Double,[ON4] Double,[ON5] Double)")
        Err.Clear()
    End Function

    ''' <summary>
    ''' Adds account group 50, Doctor, by opening the whole AccountsGroup table for AddNew; the
    ''' values are given as strings for DAO to store in the fields. Parent fields are copied from
    ''' group 2 when that row exists and are otherwise left empty. This function has no error
    ''' handler of its own, so a failure here returns to DatabseUpdate, whose Resume Next carries on
    ''' from there.
    ''' </summary>
    Function GetDoctorAccountGroupAdd()
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select * From AccountsGroup")
        rs.AddNew()
        rs!AccountsGroupID = "50"
        rs!AccountsGroupName = "Doctor"
        rs!PrimaryGroup = "N"
        rs!Tag = "N"
        rs!DC = "D"
        Dim rsG As DAO.Recordset
        rsG = cnDao.OpenRecordset("Select * From AccountsGroup Where AccountsGroupID=2")
        If rsG.EOF = False Then
            rs!UnderGroupID = rsG!AccountsGroupID
            rs!UnderGroup = rsG!AccountsGroupName
        End If
        rsG.Close()
        rs.Update()
        rs.Close()
    End Function

    ''' <summary>
    ''' Adds account 14, Commission on Sales, with empty text fields and zero balances. Its group,
    ''' and that group's own parent, are copied from group 25; if group 25 is missing, all four
    ''' group fields stay unset but the row is still saved.
    ''' </summary>
    Function GetCommisionAccountAdd()
        Dim rs As DAO.Recordset
        rs = cnDao.OpenRecordset("Select * From Account")
        rs.AddNew()
        rs!AccountID = "14"
        rs!AccountName = "Commission on Sales"
        rs!Address = ""
        rs!Address2 = ""
        rs!City = ""
        rs!State = ""
        rs!Phone = ""
        rs!Mobile = ""
        rs!PrintName = ""
        Dim rsG As DAO.Recordset
        rsG = cnDao.OpenRecordset("Select * From AccountsGroup Where AccountsGroupID=25")
        If rsG.EOF = False Then
            rs!AccountsGroupID = rsG!AccountsGroupID
            rs!AccountsGroupName = rsG!AccountsGroupName
            rs!UnderGroupID = rsG.Fields("UnderGroupID").Value
            rs!UnderGroupName = rsG!UnderGroup
        End If
        rsG.Close()
        rs!OpBal = "0"
        rs!DC = "D"
        rs!OpBal1 = "0"
        rs!Tag = "N"
        rs!Amount1 = "0"
        rs!Email = ""
        rs!OT2 = ""
        rs.Update()
        rs.Close()
    End Function
End Module
