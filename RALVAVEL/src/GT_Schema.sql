-- The shipped schema of the main database. VerifyDB runs it at every start, so each
-- statement creates only what is missing.

CREATE TABLE IF NOT EXISTS GT_VehicleType (
    [TypeID] NVARCHAR(100),
    [TypeName] NVARCHAR(100)
);

CREATE TABLE IF NOT EXISTS GT_Disability (
    [PlateNo] NVARCHAR(100),
    [Special] BIT,
    [EffDate] NVARCHAR(100),
    [CancelDate] NVARCHAR(100)
);

CREATE TABLE IF NOT EXISTS GT_Holiday (
    [HolidayID] INT,
    [HolidayDate] NVARCHAR(100),
    [HolidayName] NVARCHAR(100)
);

CREATE TABLE IF NOT EXISTS GT_Monthly (
    [PlateNo] NVARCHAR(100),
    [StartTime] NVARCHAR(100),
    [EndTime] NVARCHAR(100),
    [SectionID] NVARCHAR(100),
    [Block] NVARCHAR(100)
);

CREATE TABLE IF NOT EXISTS GT_ParkingSpace (
    [RegionID] NVARCHAR(100),
    [SectionID] NVARCHAR(100),
    [BlockID] NVARCHAR(100),
    [Prefix] NVARCHAR(100),
    [SerialStart] INT,
    [SerialEnd] INT,
    [SerialLength] INT
);

CREATE TABLE IF NOT EXISTS GT_Rate (
    [BlockID] NVARCHAR(100),
    [HolidayID] INT,
    [Disability] BIT,
    [TicketSlotStart] INT,
    [TicketSlotEnd] INT,
    [TicketSlotTime] INT,
    [TicketSlotRate] INT,
    [StartTime] INT,
    [EndTime] INT,
    [DateStart] NVARCHAR(100),
    [DateEnd] NVARCHAR(100),
    [RateTypeID] INT
);

CREATE TABLE IF NOT EXISTS GT_RateType (
    [RateTypeID] INT,
    [RateTypeName] NVARCHAR(100)
);

CREATE TABLE IF NOT EXISTS GT_Region (
    [RegionID] NVARCHAR(100),
    [RegionName] NVARCHAR(100),
    [RegionBar2Code] NVARCHAR(100)
);

CREATE TABLE IF NOT EXISTS GT_Section (
    [RegionID] NVARCHAR(100),
    [SectionID] NVARCHAR(100),
    [SectionName] NVARCHAR(100)
);

CREATE TABLE IF NOT EXISTS GT_VehicleColor (
    [ColorID] NVARCHAR(100),
    [ColorName] NVARCHAR(100)
);

CREATE TABLE IF NOT EXISTS GT_VehicleMake (
    [MakeID] NVARCHAR(100),
    [MakeName] NVARCHAR(100)
);

CREATE TABLE IF NOT EXISTS GT_Employee (
    [EmpID] NVARCHAR(100),
    [EmpName] NVARCHAR(100),
    [EmpPassword] NVARCHAR(100),
    [EmpActive] BIT,
    [EmpOperator] NVARCHAR(100),
    [EmpIP] NVARCHAR(100)
);

CREATE TABLE IF NOT EXISTS GT_System (
    [Key] NVARCHAR(100) PRIMARY KEY,
    [Value] NVARCHAR(100)
);

CREATE TABLE IF NOT EXISTS GT_Ticket (
    [Barcode1] NVARCHAR(100),
    [Barcode2] NVARCHAR(100) PRIMARY KEY,
    [ParkingDate] DATETIME,
    [PaymentDueDate] NVARCHAR(100),
    [RegionID] NVARCHAR(100),
    [SectionID] NVARCHAR(100),
    [ParkingSpaceNo] NVARCHAR(100),
    [CarPlateNo] NVARCHAR(100),
    [CarMake] NVARCHAR(100),
    [CarColor] NVARCHAR(100),
    [CarType] NVARCHAR(100),
    [RateType] INT,
    [RateInterval] NVARCHAR(100),
    [CurrentSum] INT,
    [DummyPayDate] NVARCHAR(100),
    [DummyPayEmp] NVARCHAR(100),
    [DummyStatus] NVARCHAR(100),
    [DummyHastenNo] NVARCHAR(100),
    [DummyHasteEndDate] NVARCHAR(100),
    [MachineID] NVARCHAR(100),
    [DiscountAmount] INT,
    [TicketType] INT,
    [CancelCode] NVARCHAR(100),
    [S1_StartTime] INT,
    [S1_StampTime] INT,
    [S1_EmpID] NVARCHAR(100),
    [S1_Sum] INT,
    [S2_StartTime] INT,
    [S2_StampTime] INT,
    [S2_EmpID] NVARCHAR(100),
    [S2_Sum] INT,
    [S3_StartTime] INT,
    [S3_StampTime] INT,
    [S3_EmpID] NVARCHAR(100),
    [S3_Sum] INT,
    [S4_StartTime] INT,
    [S4_StampTime] INT,
    [S4_EmpID] NVARCHAR(100),
    [S4_Sum] INT,
    [S5_StartTime] INT,
    [S5_StampTime] INT,
    [S5_EmpID] NVARCHAR(100),
    [S5_Sum] INT,
    [S6_StartTime] INT,
    [S6_StampTime] INT,
    [S6_EmpID] NVARCHAR(100),
    [S6_Sum] INT,
    [S7_StartTime] INT,
    [S7_StampTime] INT,
    [S7_EmpID] NVARCHAR(100),
    [S7_Sum] INT,
    [S8_StartTime] INT,
    [S8_StampTime] INT,
    [S8_EmpID] NVARCHAR(100),
    [S8_Sum] INT,
    [S9_StartTime] INT,
    [S9_StampTime] INT,
    [S9_EmpID] NVARCHAR(100),
    [S9_Sum] INT,
    [S10_StartTime] INT,
    [S10_StampTime] INT,
    [S10_EmpID] NVARCHAR(100),
    [S10_Sum] INT,
    [S11_StartTime] INT,
    [S11_StampTime] INT,
    [S11_EmpID] NVARCHAR(100),
    [S11_Sum] INT,
    [S12_StartTime] INT,
    [S12_StampTime] INT,
    [S12_EmpID] NVARCHAR(100),
    [S12_Sum] INT,
    [S13_StartTime] INT,
    [S13_StampTime] INT,
    [S13_EmpID] NVARCHAR(100),
    [S13_Sum] INT,
    [S14_StartTime] INT,
    [S14_StampTime] INT,
    [S14_EmpID] NVARCHAR(100),
    [S14_Sum] INT,
    [S15_StartTime] INT,
    [S15_StampTime] INT,
    [S15_EmpID] NVARCHAR(100),
    [S15_Sum] INT,
    [S16_StartTime] INT,
    [S16_StampTime] INT,
    [S16_EmpID] NVARCHAR(100),
    [S16_Sum] INT,
    [S17_StartTime] INT,
    [S17_StampTime] INT,
    [S17_EmpID] NVARCHAR(100),
    [S17_Sum] INT,
    [S18_StartTime] INT,
    [S18_StampTime] INT,
    [S18_EmpID] NVARCHAR(100),
    [S18_Sum] INT,
    [S19_StartTime] INT,
    [S19_StampTime] INT,
    [S19_EmpID] NVARCHAR(100),
    [S19_Sum] INT,
    [S20_StartTime] INT,
    [S20_StampTime] INT,
    [S20_EmpID] NVARCHAR(100),
    [S20_Sum] INT,
    [S21_StartTime] INT,
    [WebserviceUploaded] BIT
);

CREATE TABLE IF NOT EXISTS GT_VehicleTypeMoto (
    [TypeID] NVARCHAR(100),
    [TypeName] NVARCHAR(100)
);

CREATE TABLE IF NOT EXISTS GT_VehicleMakeMoto (
    [MakeID] NVARCHAR(100),
    [MakeName] NVARCHAR(100)
);

CREATE TABLE IF NOT EXISTS GT_VehicleColorMoto (
    [ColorID] NVARCHAR(100),
    [ColorName] NVARCHAR(100)
);

CREATE TABLE IF NOT EXISTS GT_BankPayment (
    [PlateNo] NVARCHAR(100)
);

CREATE TABLE IF NOT EXISTS GT_StampTicketLock (
    [EmpID] NVARCHAR(100)
);

CREATE TABLE IF NOT EXISTS GT_Luye_Section (
    [SectionID] NVARCHAR(100),
    [CarType] NVARCHAR(100)
);

-- Tickets and plate checks

-- Plate lists. GT_FreeCar_Area: the sections of each official car; GT_FreeCar_Journalist and
-- GT_Luye_CitizenOffer: CarType M (motorcycle) or C (car); GT_DisabilityParkingSpace: a row per
-- disability space, and a row with an empty ParkingSpaceNo for the section's other spaces, each
-- with the free slots a day of a disability plate there; dates are yyyyMMdd.
CREATE TABLE IF NOT EXISTS GT_WarnsPlate (
    [PlateNo] NVARCHAR(100)
);

CREATE TABLE IF NOT EXISTS GT_FreeCar (
    [PlateNo] NVARCHAR(100)
);

CREATE TABLE IF NOT EXISTS GT_FreeCar_Area (
    [PlateNo] NVARCHAR(100),
    [SectionID] NVARCHAR(100)
);

CREATE TABLE IF NOT EXISTS GT_FreeCar_Journalist (
    [PlateNo] NVARCHAR(100),
    [CarType] NVARCHAR(100)
);

CREATE TABLE IF NOT EXISTS GT_DisabilityParkingSpace (
    [SectionID] NVARCHAR(100),
    [ParkingSpaceNo] NVARCHAR(100),
    [FreeSlot] INT
);

CREATE TABLE IF NOT EXISTS GT_TaxBureau (
    [PlateNo] NVARCHAR(100),
    [Message] NVARCHAR(400)
);

CREATE TABLE IF NOT EXISTS GT_Luye_CitizenOffer (
    [PlateNo] NVARCHAR(100),
    [CarType] NVARCHAR(100)
);

-- The audit slots (補格) of the audit tab.
CREATE TABLE IF NOT EXISTS GT_Ticket2 (
    [Barcode2] NVARCHAR(100),
    [Slot] INT,
    [StampDate] NVARCHAR(100),
    [StampTime] INT,
    [EmpID] NVARCHAR(100),
    [MachineID] NVARCHAR(100)
);

-- Server downloads

-- The Luye tickets (鹿野高台停車單) and the motorcycle sections (機車路段).
CREATE TABLE IF NOT EXISTS GT_Luye_Ticket (
    [Barcode2] NVARCHAR(100),
    [SectionID] NVARCHAR(100),
    [PlateNo] NVARCHAR(100),
    [CarType] NVARCHAR(100),
    [ParkingDate] DATETIME
);

CREATE TABLE IF NOT EXISTS GT_SectionMoto (
    [RegionID] NVARCHAR(100),
    [SectionID] NVARCHAR(100)
);
