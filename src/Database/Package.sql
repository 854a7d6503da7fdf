-- Package: the product database Package.mdb (cnDAOPackage): table Develop (MainVideos and VideosLink are created by DatabseUpdate)
Create Table Develop(Product Text(255), OT1 Text(255), OT2 Text(255), Company Text(255), Mobile Text(255), Email Text(255), Website Text(255), ON12 Double, ON15 Double, LogoPicture LongBinary);
Insert Into Develop(Product, OT1, OT2, Company, Mobile, Email, Website, ON12, ON15) Values ('Lab Manager', 'Pathology Lab', 'Version 1.0', 'Software Support', '0000000000', 'support@example.com', 'www.example.com', 0, 0);
