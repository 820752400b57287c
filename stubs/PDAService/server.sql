-- Stand-in for the parking office's server database, read by the PDAService stand-in (GetData).
-- servers.sh makes the SQLite file from this script when it is missing. The tables that the
-- handheld downloads have the names and columns of its own tables (GT_Schema.sql); the rows are
-- a small town: two regions, a Luye event region, an all-day rate, vehicle lists and plate lists.

CREATE TABLE GT_Employee ([EmpID] NVARCHAR(100), [EmpName] NVARCHAR(100), [EmpPassword] NVARCHAR(100), [EmpActive] BIT, [EmpOperator] NVARCHAR(100), [EmpIP] NVARCHAR(100));
INSERT INTO GT_Employee VALUES ('1001', '王小明', '1234', 1, 'A', '');
INSERT INTO GT_Employee VALUES ('1002', '陳美玲', '5678', 1, 'A', '');
INSERT INTO GT_Employee VALUES ('1003', '林志強', '2468', 1, 'B', '');
INSERT INTO GT_Employee VALUES ('1009', '張離職', '0000', 0, 'B', '');

CREATE TABLE GT_Region ([RegionID] NVARCHAR(100), [RegionName] NVARCHAR(100), [RegionBar2Code] NVARCHAR(100));
INSERT INTO GT_Region VALUES ('A1', '市區', 'A1');
INSERT INTO GT_Region VALUES ('B1', '車站', 'B1');
INSERT INTO GT_Region VALUES ('L1', '鹿野', 'L1');

CREATE TABLE GT_Section ([RegionID] NVARCHAR(100), [SectionID] NVARCHAR(100), [SectionName] NVARCHAR(100));
INSERT INTO GT_Section VALUES ('A1', 'S01', '中正路');
INSERT INTO GT_Section VALUES ('A1', 'S02', '中山路');
INSERT INTO GT_Section VALUES ('A1', 'S03', '光明路');
INSERT INTO GT_Section VALUES ('B1', 'S11', '站前路');
INSERT INTO GT_Section VALUES ('B1', 'S12', '鐵花路');
INSERT INTO GT_Section VALUES ('L1', 'L01', '高台汽車場');
INSERT INTO GT_Section VALUES ('L1', 'L02', '高台機車場');

CREATE TABLE GT_ParkingSpace ([RegionID] NVARCHAR(100), [SectionID] NVARCHAR(100), [BlockID] NVARCHAR(100), [Prefix] NVARCHAR(100), [SerialStart] INT, [SerialEnd] INT, [SerialLength] INT);
INSERT INTO GT_ParkingSpace VALUES ('A1', 'S01', 'B1', '', 1, 30, 4);
INSERT INTO GT_ParkingSpace VALUES ('A1', 'S02', 'B1', '', 1, 20, 4);
INSERT INTO GT_ParkingSpace VALUES ('A1', 'S03', 'B1', 'G', 1, 12, 3);
INSERT INTO GT_ParkingSpace VALUES ('B1', 'S11', 'B2', '', 1, 40, 4);
INSERT INTO GT_ParkingSpace VALUES ('B1', 'S12', 'B2', '', 101, 125, 4);
INSERT INTO GT_ParkingSpace VALUES ('L1', 'L01', 'L1', '', 1, 50, 4);
INSERT INTO GT_ParkingSpace VALUES ('L1', 'L02', 'L2', 'M', 1, 30, 3);

-- Every block is charged all day (minute 0 up to 1440) in 30-minute slots: the regular rate
-- (RateTypeID 1) and the disability rate (RateTypeID 4, Disability), on ordinary days
-- (HolidayID 0) and, 10 more a slot, on each holiday (the HolidayID of its GT_Holiday row).
CREATE TABLE GT_Holiday ([HolidayID] INT, [HolidayDate] NVARCHAR(100), [HolidayName] NVARCHAR(100));
INSERT INTO GT_Holiday VALUES (1, '20270101', '元旦');
INSERT INTO GT_Holiday VALUES (2, '20270205', '除夕');
INSERT INTO GT_Holiday VALUES (3, '20270206', '春節');

CREATE TABLE GT_Rate ([BlockID] NVARCHAR(100), [HolidayID] INT, [Disability] BIT, [TicketSlotStart] INT, [TicketSlotEnd] INT, [TicketSlotTime] INT, [TicketSlotRate] INT, [StartTime] INT, [EndTime] INT, [DateStart] NVARCHAR(100), [DateEnd] NVARCHAR(100), [RateTypeID] INT);
INSERT INTO GT_Rate VALUES ('B1', 0, 0, 1, 48, 30, 20, 0, 1440, '20200101', '20301231', 1);
INSERT INTO GT_Rate VALUES ('B1', 0, 1, 1, 48, 30, 10, 0, 1440, '20200101', '20301231', 4);
INSERT INTO GT_Rate VALUES ('B2', 0, 0, 1, 48, 30, 30, 0, 1440, '20200101', '20301231', 1);
INSERT INTO GT_Rate VALUES ('B2', 0, 1, 1, 48, 30, 15, 0, 1440, '20200101', '20301231', 4);
INSERT INTO GT_Rate VALUES ('L1', 0, 0, 1, 48, 30, 50, 0, 1440, '20200101', '20301231', 1);
INSERT INTO GT_Rate VALUES ('L2', 0, 0, 1, 48, 30, 20, 0, 1440, '20200101', '20301231', 1);
INSERT INTO GT_Rate SELECT r.BlockID, h.HolidayID, r.Disability, r.TicketSlotStart, r.TicketSlotEnd, r.TicketSlotTime, r.TicketSlotRate + 10, r.StartTime, r.EndTime, r.DateStart, r.DateEnd, r.RateTypeID FROM GT_Rate r, GT_Holiday h WHERE r.HolidayID = 0;

CREATE TABLE GT_VehicleType ([TypeID] NVARCHAR(100), [TypeName] NVARCHAR(100));
INSERT INTO GT_VehicleType VALUES ('1', '小客車');
INSERT INTO GT_VehicleType VALUES ('2', '貨車');
INSERT INTO GT_VehicleType VALUES ('3', '機車');
INSERT INTO GT_VehicleType VALUES ('4', '大客車');

CREATE TABLE GT_VehicleMake ([MakeID] NVARCHAR(100), [MakeName] NVARCHAR(100));
INSERT INTO GT_VehicleMake VALUES ('01', 'TOYOTA');
INSERT INTO GT_VehicleMake VALUES ('02', 'NISSAN');
INSERT INTO GT_VehicleMake VALUES ('03', 'HONDA');
INSERT INTO GT_VehicleMake VALUES ('04', 'FORD');
INSERT INTO GT_VehicleMake VALUES ('05', 'MITSUBISHI');
INSERT INTO GT_VehicleMake VALUES ('99', '其他');

CREATE TABLE GT_VehicleColor ([ColorID] NVARCHAR(100), [ColorName] NVARCHAR(100));
INSERT INTO GT_VehicleColor VALUES ('01', '白');
INSERT INTO GT_VehicleColor VALUES ('02', '黑');
INSERT INTO GT_VehicleColor VALUES ('03', '銀');
INSERT INTO GT_VehicleColor VALUES ('04', '紅');
INSERT INTO GT_VehicleColor VALUES ('05', '藍');
INSERT INTO GT_VehicleColor VALUES ('06', '灰');
INSERT INTO GT_VehicleColor VALUES ('99', '其他');

CREATE TABLE GT_VehicleTypeMoto ([TypeID] NVARCHAR(100), [TypeName] NVARCHAR(100));
INSERT INTO GT_VehicleTypeMoto VALUES ('3', '機車');
INSERT INTO GT_VehicleTypeMoto VALUES ('5', '重型機車');

CREATE TABLE GT_VehicleMakeMoto ([MakeID] NVARCHAR(100), [MakeName] NVARCHAR(100));
INSERT INTO GT_VehicleMakeMoto VALUES ('01', 'KYMCO');
INSERT INTO GT_VehicleMakeMoto VALUES ('02', 'SYM');
INSERT INTO GT_VehicleMakeMoto VALUES ('03', 'YAMAHA');
INSERT INTO GT_VehicleMakeMoto VALUES ('99', '其他');

CREATE TABLE GT_VehicleColorMoto ([ColorID] NVARCHAR(100), [ColorName] NVARCHAR(100));
INSERT INTO GT_VehicleColorMoto VALUES ('01', '白');
INSERT INTO GT_VehicleColorMoto VALUES ('02', '黑');
INSERT INTO GT_VehicleColorMoto VALUES ('03', '紅');
INSERT INTO GT_VehicleColorMoto VALUES ('99', '其他');

CREATE TABLE GT_Monthly ([PlateNo] NVARCHAR(100), [StartTime] NVARCHAR(100), [EndTime] NVARCHAR(100), [SectionID] NVARCHAR(100), [Block] NVARCHAR(100));
INSERT INTO GT_Monthly VALUES ('ABC-1234', '20260101', '20271231', 'S01', 'B1');
INSERT INTO GT_Monthly VALUES ('KLM-5678', '20260101', '20271231', 'S11', 'B2');

-- Disability plates: Special (身障專用車牌), the card's last day EffDate and the day the status is
-- cancelled from, CancelDate (yyyyMMdd, empty = none).
CREATE TABLE GT_Disability ([PlateNo] NVARCHAR(100), [Special] BIT, [EffDate] NVARCHAR(100), [CancelDate] NVARCHAR(100));
INSERT INTO GT_Disability VALUES ('DSB-0001', 0, '20271231', '');
INSERT INTO GT_Disability VALUES ('DSB-0002', 1, '20281231', '');
INSERT INTO GT_Disability VALUES ('DSB-0003', 0, '20261031', '');
INSERT INTO GT_Disability VALUES ('DSB-0004', 0, '20271231', '20261201');

CREATE TABLE GT_StampTicketLock ([EmpID] NVARCHAR(100));
INSERT INTO GT_StampTicketLock VALUES ('1003');

-- Luye (鹿野高台): the car park of each section, the county residents' plates that park free,
-- and the tickets issued there.
CREATE TABLE GT_Luye_Section ([SectionID] NVARCHAR(100), [CarType] NVARCHAR(100));
INSERT INTO GT_Luye_Section VALUES ('L01', 'C');
INSERT INTO GT_Luye_Section VALUES ('L02', 'M');

CREATE TABLE GT_Luye_CitizenOffer ([PlateNo] NVARCHAR(100), [CarType] NVARCHAR(100));
INSERT INTO GT_Luye_CitizenOffer VALUES ('TTT-0001', 'C');
INSERT INTO GT_Luye_CitizenOffer VALUES ('MTT-001', 'M');

CREATE TABLE GT_Luye_Ticket ([Barcode2] NVARCHAR(100), [SectionID] NVARCHAR(100), [PlateNo] NVARCHAR(100), [CarType] NVARCHAR(100), [ParkingDate] DATETIME);
INSERT INTO GT_Luye_Ticket VALUES ('L0011151214001', 'L01', 'LUY-1111', 'C', '2026-12-14 10:05:00');
INSERT INTO GT_Luye_Ticket VALUES ('L0011151214002', 'L01', 'LUY-2222', 'C', '2026-12-14 10:40:00');
INSERT INTO GT_Luye_Ticket VALUES ('L0021151214001', 'L02', 'MLY-333', 'M', '2026-12-14 11:15:00');

-- Cancelled plates (註銷車), downloaded into CancelCar.sdf and CancelCarUpdate.sdf.
CREATE TABLE CancelCarMain ([CarNo] NVARCHAR(100), [ZipCode] NVARCHAR(100));
INSERT INTO CancelCarMain VALUES ('CNL-0001', '950');
INSERT INTO CancelCarMain VALUES ('CNL-0002', '100');
INSERT INTO CancelCarMain VALUES ('CNL-0003', '950');

CREATE TABLE CancelCarUpdate ([CarNo] NVARCHAR(100), [ZipCode] NVARCHAR(100));
INSERT INTO CancelCarUpdate VALUES ('CNL-0004', '955');

-- SQL patches for the handhelds (DownloadPatch): MachineID or ALL; each statement ends with ';'
-- at the end of a line, as RunSQL reads it, and may run again at every update.
CREATE TABLE GT_Patch ([PatchID] INT, [MachineID] NVARCHAR(100), [PatchSQL] NVARCHAR(4000));
INSERT INTO GT_Patch VALUES (1, 'ALL', 'CREATE INDEX IF NOT EXISTS IX_GT_Ticket_CarPlateNo ON GT_Ticket (CarPlateNo);');

-- The plate checks' lists (official cars and their sections, journalist cars, disability spaces
-- with the free slots a day, tax bureau messages) and the motorcycle sections.
CREATE TABLE GT_WarnsPlate ([PlateNo] NVARCHAR(100));
INSERT INTO GT_WarnsPlate VALUES ('WRN-0001');
INSERT INTO GT_WarnsPlate VALUES ('WRN-0002');

CREATE TABLE GT_FreeCar ([PlateNo] NVARCHAR(100));
INSERT INTO GT_FreeCar VALUES ('GOV-0001');
INSERT INTO GT_FreeCar VALUES ('GOV-0002');

CREATE TABLE GT_FreeCar_Area ([PlateNo] NVARCHAR(100), [SectionID] NVARCHAR(100));
INSERT INTO GT_FreeCar_Area VALUES ('GOV-0001', 'S01');
INSERT INTO GT_FreeCar_Area VALUES ('GOV-0001', 'S02');
INSERT INTO GT_FreeCar_Area VALUES ('GOV-0002', 'S11');

CREATE TABLE GT_FreeCar_Journalist ([PlateNo] NVARCHAR(100), [CarType] NVARCHAR(100));
INSERT INTO GT_FreeCar_Journalist VALUES ('PRS-0001', 'C');
INSERT INTO GT_FreeCar_Journalist VALUES ('PRS-001', 'M');

CREATE TABLE GT_DisabilityParkingSpace ([SectionID] NVARCHAR(100), [ParkingSpaceNo] NVARCHAR(100), [FreeSlot] INT);
INSERT INTO GT_DisabilityParkingSpace VALUES ('S01', '0001', 4);
INSERT INTO GT_DisabilityParkingSpace VALUES ('S01', '0002', 4);
INSERT INTO GT_DisabilityParkingSpace VALUES ('S01', '', 2);
INSERT INTO GT_DisabilityParkingSpace VALUES ('S11', '0001', 4);

CREATE TABLE GT_TaxBureau ([PlateNo] NVARCHAR(100), [Message] NVARCHAR(400));
INSERT INTO GT_TaxBureau VALUES ('TAX-0001', '此車號欠繳牌照稅，請通知稅務局');

CREATE TABLE GT_SectionMoto ([RegionID] NVARCHAR(100), [SectionID] NVARCHAR(100));
INSERT INTO GT_SectionMoto VALUES ('L1', 'L02');
