-- DbInfo: the database information database (cnDAODbInfo): table Function
Create Table [Function](OT6 Text(255), OT7 Text(255), M1 Memo);
