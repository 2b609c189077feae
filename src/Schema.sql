-- QuabeTro's database: every table and column the program's SQL uses, and the lookup rows its
-- screens list. Flags (Active, Denom0..Denom4, Master, Demo, GeniSys, ...) hold 0 or 1.
CREATE TABLE Parish_Master (Parish_ID INTEGER PRIMARY KEY, Parish_Name TEXT, Denomination INTEGER, Address1 TEXT, Address2 TEXT,
  City TEXT, State TEXT, Zip TEXT, Contact TEXT, Tel1 TEXT, Tel2 TEXT, e_mail TEXT, Picture_File TEXT,
  Music_Director_Name TEXT, Music_Director_Tel TEXT, Music_Director_Email TEXT, Active INTEGER DEFAULT 1);
CREATE TABLE Denomination (Denom_No INTEGER PRIMARY KEY, Denom_Name TEXT);
CREATE TABLE Member_Profile (Member_Number INTEGER PRIMARY KEY, Parish_ID INTEGER, Member_Name TEXT, Password TEXT,
  Master INTEGER DEFAULT 0, Demo INTEGER DEFAULT 0);
CREATE TABLE Member_Access (Member_Number INTEGER, Church_Setting_ID INTEGER);
CREATE TABLE Church_Setting (Church_Setting_ID INTEGER PRIMARY KEY, Parish_ID INTEGER, Sort_Order INTEGER, Church_Setting_Descrip TEXT,
  Instrument TEXT, English INTEGER, Spanish INTEGER, Active INTEGER, Voice INTEGER, PC_Vol INTEGER, GeniSys INTEGER DEFAULT 0,
  Organ_Number INTEGER, Organ_Volume INTEGER, Organ_Interface TEXT, Piano_Number INTEGER, Piano_Interface TEXT, Media_Source INTEGER,
  Site_Coord_1_Name TEXT, Site_Coord_1_Tel TEXT, Site_Coord_1_Email TEXT, Site_Coord_2_Name TEXT, Site_Coord_2_Tel TEXT,
  Site_Coord_2_Email TEXT, Hymnal_1 TEXT, Hymnal_2 TEXT);
CREATE TABLE Event_Master (Event_Sequence INTEGER, Event_Name TEXT, Denom0 INTEGER, Denom1 INTEGER, Denom2 INTEGER, Denom3 INTEGER, Denom4 INTEGER);
CREATE TABLE Default_Listing (Church_Setting_ID INTEGER, Event TEXT, Default_Song TEXT, Default_Setting TEXT, Default_Length TEXT,
  Default_Transposition INTEGER, Default_Speed INTEGER, Default_File_Name TEXT);
CREATE TABLE Song_List (Church_Setting_ID INTEGER, Event TEXT, Song TEXT, Setting TEXT, Transposition INTEGER, Speed INTEGER, File_Name TEXT);
CREATE TABLE Instrument_Master (Instrument TEXT);
CREATE TABLE Media_Source (Source TEXT);
CREATE TABLE Organ_Config (Organ_Number INTEGER, Organ_Name TEXT);
CREATE TABLE Piano_Config (Piano INTEGER, Name TEXT);
CREATE TABLE Organ_USB_Interface_Name (Interface_Name TEXT);
CREATE TABLE Piano_USB_Interface_Name (Interface_Name TEXT);
CREATE TABLE Hymnal_Name (Name TEXT);
CREATE TABLE Version (Version TEXT);

INSERT INTO Instrument_Master (Instrument) VALUES ('M'), ('O'), ('OM'), ('OP'), ('P'), ('PM');
INSERT INTO Media_Source (Source) VALUES ('USB'), ('MP3'), ('Andrd/iPhn');
INSERT INTO Denomination (Denom_No, Denom_Name) VALUES (0, 'Catholic'), (1, 'Episcopal'), (2, 'Lutheran'), (3, 'Methodist'), (4, 'Presbyterian');
INSERT INTO Version (Version) VALUES ('1.0.0.0');
