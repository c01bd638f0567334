-- The AppointmentExample database: its tables and a few rows of each.
-- Run it in an empty database named AppointmentExample.

CREATE TABLE [dbo].[employee] (
    [employeeID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [LastName] varchar(50) NOT NULL,
    [FirstName] varchar(50) NOT NULL
);

CREATE TABLE [dbo].[ApptType] (
    [ApptTypeID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [ApptTypeDescription] varchar(50) NOT NULL,
    [priority] int NULL
);

CREATE TABLE [dbo].[appt] (
    [apptID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [startTime] smalldatetime NOT NULL,
    [endTime] smalldatetime NOT NULL,
    [subject] varchar(200) NULL,
    [description] varchar(200) NULL,
    [employeeID] int NULL REFERENCES [dbo].[employee] ([employeeID]),
    [ApptTypeID] int NULL REFERENCES [dbo].[ApptType] ([ApptTypeID])
);

INSERT INTO [dbo].[employee] ([LastName], [FirstName]) VALUES ('Smith', 'Anna');
INSERT INTO [dbo].[employee] ([LastName], [FirstName]) VALUES ('Jones', 'Robert');
INSERT INTO [dbo].[employee] ([LastName], [FirstName]) VALUES ('Brown', 'Maria');
INSERT INTO [dbo].[employee] ([LastName], [FirstName]) VALUES ('Jones', 'Alice');

INSERT INTO [dbo].[ApptType] ([ApptTypeDescription], [priority]) VALUES ('Consultation', 1);
INSERT INTO [dbo].[ApptType] ([ApptTypeDescription], [priority]) VALUES ('Follow-up', 2);
INSERT INTO [dbo].[ApptType] ([ApptTypeDescription], [priority]) VALUES ('Check-up', NULL);

INSERT INTO [dbo].[appt] ([startTime], [endTime], [subject], [description], [employeeID], [ApptTypeID])
    VALUES ('2026-12-15 09:00:00', '2026-12-15 09:30:00', 'Consultation with Anna Smith', 'First visit', 1, 1);
INSERT INTO [dbo].[appt] ([startTime], [endTime], [subject], [description], [employeeID], [ApptTypeID])
    VALUES ('2026-12-15 10:00:00', '2026-12-15 10:45:00', 'Follow-up with Robert Jones', 'Review results', 2, 2);
INSERT INTO [dbo].[appt] ([startTime], [endTime], [subject], [description], [employeeID], [ApptTypeID])
    VALUES ('2026-12-16 14:00:00', '2026-12-16 14:30:00', 'Check-up with Maria Brown', NULL, 3, 3);
