-- Configure.mdb: the wall layout, panels, serial ports, IP resource tree and users. The build makes it beside the exe with sqlite3 when none is there.
CREATE TABLE GroupInfo (GroupSN INTEGER, HorCount INTEGER, VerCount INTEGER, StartX INTEGER, StartY INTEGER, SizeX INTEGER, SizeY INTEGER,
    AVSN INTEGER, VGASN INTEGER, DVISN INTEGER, ForeColor INTEGER, SubForeColor INTEGER, BackColor INTEGER, AVName TEXT, VGAName TEXT, DVIName TEXT);
CREATE TABLE PanelInfo (SN INTEGER, PanelID INTEGER, AVInput INTEGER, VGAInput INTEGER, DVIInput INTEGER, AVOutput INTEGER, VGAOutput INTEGER, DVIOutput INTEGER,
    AVSplit INTEGER, VGASplit INTEGER, DVISplit INTEGER, HorSplit INTEGER, VerSplit INTEGER, DPSplit INTEGER, Description TEXT);
CREATE TABLE Serial (ID INTEGER, DataBit INTEGER, StartBit INTEGER, StopBit INTEGER, BaudRate INTEGER, ParityBit INTEGER, Port TEXT);
CREATE TABLE IPResource (ID INTEGER PRIMARY KEY AUTOINCREMENT, DeviceName TEXT, CurrentKey TEXT, IPAddress TEXT, IPPort INTEGER, UserName TEXT, UserPassword TEXT,
    ParentKey TEXT, DeviceType INTEGER, DeviceSupplier INTEGER, DisplayMode INTEGER, DevicePortChannel INTEGER, DevicePort INTEGER);
-- UserType is the enumUserType value: 0 operator, 1 manager, 2 factory.
CREATE TABLE Users (UserName TEXT, UserPassword TEXT, UserType INTEGER);

-- One 2x2 group in FrmScreenSet's default colours (Teal back, Orange fore, LightGray sub-fore).
INSERT INTO GroupInfo VALUES (0, 2, 2, 10, 10, 640, 360, 1, 0, 0, -23296, -2894893, -16744320, '', '', '');
-- Panels as FrmScreenSet's default rebuild makes them: PanelID = row*16 + column, Description = "n(hex ID)".
INSERT INTO PanelInfo VALUES (0, 17, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 0, '1(11)');
INSERT INTO PanelInfo VALUES (1, 18, 2, 2, 2, 2, 2, 2, 1, 1, 1, 1, 1, 1, '2(12)');
INSERT INTO PanelInfo VALUES (2, 33, 3, 3, 3, 3, 3, 3, 1, 1, 1, 1, 1, 1, '3(21)');
INSERT INTO PanelInfo VALUES (3, 34, 4, 4, 4, 4, 4, 4, 1, 1, 1, 1, 1, 2, '4(22)');
-- Port 0 the splicer, port 1 the matrix: 9600 baud, 8 data bits, one stop bit, no parity.
INSERT INTO Serial VALUES (0, 8, 1, 1, 9600, 0, '/tmp/magictunning/COM1');
INSERT INTO Serial VALUES (1, 8, 1, 1, 9600, 0, '/tmp/magictunning/COM2');
INSERT INTO Users VALUES ('admin', 'admin', 1);
