-- TMLocal.tmd: students, completed tests and their answers, settings. The start script creates it with
-- sqlite3 when the data folder lacks it. Types as in Database.sql; Date = DATETIME.
CREATE TABLE Students (AnswerTextColor TEXT, BackColor TEXT, FirstName TEXT, ForeColor TEXT, LastName TEXT, SelectedColor TEXT, StudentID INTEGER PRIMARY KEY AUTOINCREMENT, StudentPassword TEXT);
CREATE TABLE CompletedTests (CompletedTestID INTEGER PRIMARY KEY AUTOINCREMENT, DateCompleted DATETIME, New YESNO, ShowToStudent YESNO, StudentID INTEGER, TestName TEXT, TestScore DOUBLE);
CREATE TABLE Answers (AnswerID INTEGER PRIMARY KEY AUTOINCREMENT, CompletedTestID INTEGER, CorrectAnswer TEXT, PointsAvailable DOUBLE, PointsAwarded DOUBLE, Question TEXT, QuestionNumber INTEGER, QuestionType INTEGER, StudentAnswer TEXT);
CREATE TABLE ListItems (AnswerID INTEGER, CorrectChecked YESNO, ListItem TEXT, ListItemID INTEGER PRIMARY KEY AUTOINCREMENT, ListItemPosition INTEGER, StudentAnswer TEXT, StudentChecked YESNO, StudentPosition INTEGER);
CREATE TABLE Settings (AdminPassword TEXT, AutoHideTests YESNO, DefaultPointValue DOUBLE, DefaultQuestionType INTEGER, NumAutoHideDays INTEGER, ProtectBeginTest YESNO, ProtectQuitTest YESNO, SettingsID INTEGER PRIMARY KEY AUTOINCREMENT);
-- The one settings row: the default admin password, no protection, no auto-hide.
INSERT INTO Settings (AdminPassword, AutoHideTests, DefaultPointValue, DefaultQuestionType, NumAutoHideDays, ProtectBeginTest, ProtectQuitTest) VALUES ('password', 0, 1, 0, 1, 0, 0);
