-- Database.tmd: the question bank. The start script creates it with sqlite3 when the data folder lacks it.
-- Jet types as stored here: AutoNumber = INTEGER PRIMARY KEY AUTOINCREMENT, Text and Memo = TEXT,
-- Long = INTEGER, Double = DOUBLE, Yes/No = YESNO (read back as Boolean).
CREATE TABLE Categories (CategoryID INTEGER PRIMARY KEY AUTOINCREMENT, CategoryName TEXT);
CREATE TABLE Subcategories (CategoryID INTEGER, SubcategoryID INTEGER PRIMARY KEY AUTOINCREMENT, SubcategoryName TEXT);
CREATE TABLE Units (SubcategoryID INTEGER, UnitID INTEGER PRIMARY KEY AUTOINCREMENT, UnitName TEXT);
CREATE TABLE Tests (Scripture INTEGER, TestID INTEGER PRIMARY KEY AUTOINCREMENT, TestName TEXT, TestPosition INTEGER, UnitID INTEGER);
CREATE TABLE FillInTheBlank (CorrectAnswer TEXT, Points DOUBLE, Question TEXT, QuestionID INTEGER PRIMARY KEY AUTOINCREMENT, QuestionNumber INTEGER, QuestionType INTEGER, TestID INTEGER);
CREATE TABLE MultipleChoice (CorrectAnswer TEXT, Incorrect1 TEXT, Incorrect2 TEXT, Incorrect3 TEXT, Points DOUBLE, Question TEXT, QuestionID INTEGER PRIMARY KEY AUTOINCREMENT, QuestionNumber INTEGER, QuestionType INTEGER, TestID INTEGER);
CREATE TABLE Lists (Points DOUBLE, Question TEXT, QuestionID INTEGER PRIMARY KEY AUTOINCREMENT, QuestionNumber INTEGER, QuestionType INTEGER, TestID INTEGER);
CREATE TABLE ListItems (Checked YESNO, ListItem TEXT, ListItemID INTEGER PRIMARY KEY AUTOINCREMENT, ListItemPosition INTEGER, QuestionID INTEGER);
CREATE TABLE ChooseFromList (ChooseFromListID INTEGER PRIMARY KEY AUTOINCREMENT, TestID INTEGER);
CREATE TABLE ChooseFromListQuestions (ChooseFromListID INTEGER, CorrectAnswer TEXT, Points DOUBLE, Question TEXT, QuestionID INTEGER PRIMARY KEY AUTOINCREMENT, QuestionNumber INTEGER, QuestionType INTEGER);
CREATE TABLE ChooseFromListIncorrect (ChooseFromListID INTEGER, Incorrect TEXT, IncorrectID INTEGER PRIMARY KEY AUTOINCREMENT);
CREATE TABLE Scriptures (PaceNumber INTEGER, Points DOUBLE, ScriptureID INTEGER PRIMARY KEY AUTOINCREMENT, SingleLetter YESNO);
CREATE TABLE ScriptureControls (ControlHeight INTEGER, ControlID INTEGER PRIMARY KEY AUTOINCREMENT, ControlLeft INTEGER, ControlTabIndex INTEGER, ControlText TEXT, ControlTextAlign INTEGER, ControlTop INTEGER, ControlType INTEGER, ControlWidth INTEGER, ScriptureID INTEGER);
