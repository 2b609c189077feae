-- Sample rows for trying the program out with the SQL Server stand-in (README.md lists the logins).
INSERT INTO Parish_Master (Parish_ID, Parish_Name, Denomination, Address1, City, State, Zip, Contact, Tel1, e_mail, Picture_File, Music_Director_Name, Active)
  VALUES (1, 'St Anne', 0, '1 Main St', 'Dover', 'DE', '19901', 'Fr Paul', '302-555-0100', 'office@stanne.example', 'St Anne.jpg', 'Mary Lee', 1),
         (2, 'Grace Church', 1, '5 Oak Ave', 'Salem', 'OR', '97301', 'Rev Ann', '503-555-0111', 'office@grace.example', 'Grace.jpg', 'Tom Hill', 1);
INSERT INTO Church_Setting (Church_Setting_ID, Parish_ID, Sort_Order, Church_Setting_Descrip, Instrument, English, Spanish, Active, Voice, PC_Vol, GeniSys,
  Organ_Number, Organ_Volume, Organ_Interface, Piano_Number, Piano_Interface, Media_Source, Hymnal_1, Hymnal_2)
  VALUES (1, 1, 1, 'Sunday 9 AM', 'O', 1, 0, 1, 0, 35, 0, 1, 100, '', -1, '', 1, 'Gather', ''),
         (2, 1, 2, 'Sunday 11 AM', 'OP', 1, 0, 1, 0, 35, 0, 1, 100, 'Organ USB', 1, 'Piano USB', 1, 'Gather', ''),
         (3, 1, 3, 'Misa en Espanol', 'M', 0, 1, 1, 0, 50, 0, -1, -1, '', -1, '', 2, 'Flor y Canto', ''),
         (4, 2, 1, 'Holy Eucharist', 'P', 1, 0, 1, 0, 35, 0, -1, -1, '', 2, '', 1, 'Hymnal 1982', '');
INSERT INTO Event_Master (Event_Sequence, Event_Name, Denom0, Denom1, Denom2, Denom3, Denom4)
  VALUES (1, 'Prelude', 1, 1, 1, 1, 1), (2, 'Entrance', 1, 1, 1, 1, 1), (3, 'Gloria', 1, 1, 0, 0, 0), (4, 'Psalm', 1, 1, 1, 0, 1),
         (5, 'Offertory', 1, 1, 1, 1, 1), (6, 'Communion', 1, 1, 1, 1, 0), (7, 'Recessional', 1, 1, 1, 1, 1), (8, 'Postlude', 1, 0, 1, 1, 1);
INSERT INTO Default_Listing (Church_Setting_ID, Event, Default_Song, Default_Setting, Default_Length, Default_Transposition, Default_Speed, Default_File_Name)
  VALUES (1, 'Entrance', 'Holy God We Praise Thy Name', 'Organ', '3:10', 0, 100, 'Holy_God.mid'),
         (1, 'Offertory', 'Ave Maria', 'Organ', '2:45', 0, 100, 'Ave_Maria.mid'),
         (1, 'Recessional', 'Now Thank We All Our God', 'Organ', '2:30', 0, 100, 'Now_Thank.mid');
INSERT INTO Default_Listing (Church_Setting_ID, Event) VALUES (1, 'Communion');
INSERT INTO Song_List (Church_Setting_ID, Event, Song, Setting, Transposition, Speed, File_Name)
  VALUES (1, 'Entrance', 'Holy God We Praise Thy Name', 'Organ', 0, 100, 'Holy_God.mid'),
         (1, 'Communion', 'Taste and See', 'Organ', 0, 100, 'Taste_See.mid'),
         (1, 'Recessional', 'Now Thank We All Our God', 'Organ', 0, 100, 'Now_Thank.mid'),
         (4, 'Entrance', 'Come Thou Almighty King', 'Piano', 0, 100, 'Come_Thou.mid'),
         (4, 'Postlude', 'Toccata', 'Piano', 0, 100, 'Toccata.mid');
INSERT INTO Organ_Config (Organ_Number, Organ_Name) VALUES (1, 'Allen'), (2, 'Rodgers'), (3, 'Hauptwerk');
INSERT INTO Piano_Config (Piano, Name) VALUES (1, 'Yamaha Disklavier'), (2, 'PianoDisc');
INSERT INTO Organ_USB_Interface_Name (Interface_Name) VALUES ('Organ USB');
INSERT INTO Piano_USB_Interface_Name (Interface_Name) VALUES ('Piano USB');
INSERT INTO Hymnal_Name (Name) VALUES ('Gather'), ('Flor y Canto'), ('Hymnal 1982');
INSERT INTO Member_Profile (Member_Number, Parish_ID, Member_Name, Password, Master, Demo)
  VALUES (100, 1, 'Admin Master', 'master', 1, 0), (101, 1, 'Mary Lee', 'member', 0, 0), (102, 2, 'Demo User', 'demo', 0, 1);
INSERT INTO Member_Access (Member_Number, Church_Setting_ID) VALUES (101, 1), (101, 3), (102, 4);
