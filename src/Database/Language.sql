-- Language: the interface language database (cnDaoLanguage): tables LanguageMaster and LastChoice
Create Table LanguageMaster(LanguageName Text(255));
Create Table LastChoice(LastChoiceID Double);
Insert Into LastChoice(LastChoiceID) Values (0);
