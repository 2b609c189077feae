''' <summary>Rows the tests share: two parishes, their settings, members and events.</summary>
Public Module Rows
    ''' <summary>
    ''' Parish 1, St Anne, has Denomination 0 and four settings in Sort_Order 1 to 4, the last
    ''' inactive; parish 2, Grace, has one. Member 100 is the master, 101 may use settings 1, 3 and
    ''' 4, and 102 is the demo member with setting 1. Tests count on these highest IDs, so new rows
    ''' get parish 3, setting 6, Sort_Order 5 and member 103.
    ''' </summary>
    Public Const Parishes As String =
        "INSERT INTO Parish_Master (Parish_ID, Parish_Name, Denomination, City, State, Picture_File, Active) VALUES " &
        "(1, 'St Anne', 0, 'Dover', 'DE', 'St Anne.jpg', 1), (2, 'Grace', 1, 'Salem', 'OR', 'Grace.jpg', 1);" &
        "INSERT INTO Church_Setting (Church_Setting_ID, Parish_ID, Sort_Order, Church_Setting_Descrip, Instrument, English, Spanish, Active, Voice, PC_Vol, GeniSys, Organ_Number, Organ_Volume, Organ_Interface, Piano_Number, Piano_Interface, Media_Source) VALUES " &
        "(1, 1, 1, 'Sunday 9', 'O', 1, 0, 1, 0, 35, 0, 1, 100, '', -1, '', 1), (2, 1, 2, 'Sunday 11', 'OP', 1, 0, 1, 0, 35, 0, 1, 100, 'Organ USB', 1, 'Piano USB', 1), " &
        "(3, 1, 3, 'Misa', 'M', 0, 1, 1, 0, 50, 0, -1, -1, '', -1, '', 2), (4, 1, 4, 'Old Vigil', 'O', 1, 0, 0, 0, 35, 0, 1, 100, '', -1, '', 1), " &
        "(5, 2, 1, 'Eucharist', 'P', 1, 0, 1, 0, 35, 0, -1, -1, '', 2, '', 1);" &
        "INSERT INTO Member_Profile (Member_Number, Parish_ID, Member_Name, Password, Master, Demo) VALUES " &
        "(100, 1, 'Master', 'm', 1, 0), (101, 1, 'Mary', 'p', 0, 0), (102, 1, 'Demo', 'd', 0, 1);" &
        "INSERT INTO Member_Access (Member_Number, Church_Setting_ID) VALUES (101, 1), (101, 3), (101, 4), (102, 1);" &
        "INSERT INTO Organ_Config (Organ_Number, Organ_Name) VALUES (1, 'Allen'), (2, 'Rodgers');" &
        "INSERT INTO Piano_Config (Piano, Name) VALUES (1, 'Disklavier'), (2, 'PianoDisc');" &
        "INSERT INTO Organ_USB_Interface_Name VALUES ('Organ USB'); INSERT INTO Piano_USB_Interface_Name VALUES ('Piano USB');" &
        "INSERT INTO Hymnal_Name VALUES ('Gather'), ('Hymnal 1982');"

    ''' <summary>
    ''' Event_Sequence gives the order of songs on the practice song screen, and Psalm's Denom0 of 0
    ''' keeps it off St Anne's list. Setting 1 has Song_List rows for Entrance and Offertory, and
    ''' setting 3 has one for Entrance. The Default_Listing rows, one with only its event filled,
    ''' are not what that screen lists.
    ''' </summary>
    Public Const Events As String =
        "INSERT INTO Event_Master (Event_Sequence, Event_Name, Denom0, Denom1, Denom2, Denom3, Denom4) VALUES " &
        "(1, 'Prelude', 1, 1, 1, 1, 1), (2, 'Entrance', 1, 1, 1, 1, 1), (3, 'Gloria', 1, 0, 0, 0, 0), (4, 'Psalm', 0, 1, 0, 0, 0), " &
        "(5, 'Offertory', 1, 1, 1, 1, 1), (6, 'Recessional', 1, 1, 1, 1, 1);" &
        "INSERT INTO Default_Listing (Church_Setting_ID, Event, Default_Song, Default_Setting, Default_Length, Default_Transposition, Default_Speed, Default_File_Name) VALUES " &
        "(1, 'Entrance', 'Holy God', 'Organ', '3:10', 1, 90, 'Holy_God.mid'), (1, 'Recessional', 'Now Thank', 'Organ', '2:30', 0, 100, 'Now_Thank.mid');" &
        "INSERT INTO Default_Listing (Church_Setting_ID, Event) VALUES (1, 'Offertory');" &
        "INSERT INTO Song_List (Church_Setting_ID, Event, Song, Setting, Transposition, Speed, File_Name) VALUES " &
        "(1, 'Entrance', 'Holy God', 'Organ', 1, 90, 'Holy_God.mid'), (1, 'Offertory', 'Ave Maria', 'Organ', 0, 100, 'Ave.mid'), (3, 'Entrance', 'Pescador', 'MP3', 0, 100, 'Pescador.mid');"
End Module
