' Holds twelve Int16 device counters, paired as running totals and daily values for logo changes,
' connection interrupts, RAM resets, FM and printer disconnections and service events. Each setter
' first updates its private field and then hands the value to SetvalueInt16 with table type ZDATA
' and a fixed slot number from 1 to 12, following declaration order. Getters only return the
' private field, so a counter reads back whatever was last set through this object, or 0 if it was
' never set.
Option Explicit On
Imports System.Data.SqlClient

Public Class Zdata : Inherits PAIPS
#Region "Private Members"
    ''' <summary>
    ''' Each counter is an Int16, limited to -32768 through 32767.
    ''' </summary>
    Private _TotalLogoChanges As Int16
    Private _DailyLogoChanges As Int16
    Private _TotalConnectionInterrupts As Int16
    Private _DailyConnectionInterrupts As Int16
    Private _TotalRamReset As Int16
    Private _DailyRamRest As Int16
    Private _TotalFMDisconnections As Int16
    Private _DailyFMDisconncetions As Int16
    Private _TotalPrinterDisconn As Int16
    Private _DailyPrinterDisconn As Int16
    Private _TotalService As Int16
    Private _DailyService As Int16
#End Region
    Public Property TotalLogoChanges() As Short
        Get
            Return _TotalLogoChanges
        End Get
        Set(ByVal value As Short)
            _TotalLogoChanges = value
            ' The field is updated before SetvalueInt16 runs, so if that call throws, the object
            ' still reports the new value.
            SetvalueInt16(NTLTABLETYPE.ZDATA, 1, value)
        End Set
    End Property

    Public Property DailyLogoChanges() As Short
        Get
            Return _DailyLogoChanges
        End Get
        Set(ByVal value As Short)
            _DailyLogoChanges = value
            ' Slot numbers are positional, with Total counters in odd slots and Daily counters in
            ' even ones, so changing a slot number changes where the value is stored.
            SetvalueInt16(NTLTABLETYPE.ZDATA, 2, value)
        End Set
    End Property

    Public Property TotalConnectionInterrupts() As Short
        Get
            Return _TotalConnectionInterrupts
        End Get
        Set(ByVal value As Short)
            _TotalConnectionInterrupts = value
            SetvalueInt16(NTLTABLETYPE.ZDATA, 3, value)
        End Set
    End Property

    Public Property DailyConnectionInterrupts() As Short
        Get
            Return _DailyConnectionInterrupts
        End Get
        Set(ByVal value As Short)
            _DailyConnectionInterrupts = value
            SetvalueInt16(NTLTABLETYPE.ZDATA, 4, value)
        End Set
    End Property

    Public Property TotalRamReset() As Short
        Get
            Return _TotalRamReset
        End Get
        Set(ByVal value As Short)
            _TotalRamReset = value
            SetvalueInt16(NTLTABLETYPE.ZDATA, 5, value)
        End Set
    End Property

    Public Property DailyRamRest() As Short
        Get
            Return _DailyRamRest
        End Get
        Set(ByVal value As Short)
            _DailyRamRest = value
            SetvalueInt16(NTLTABLETYPE.ZDATA, 6, value)
        End Set
    End Property

    Public Property TotalFMDisconnections() As Short
        Get
            Return _TotalFMDisconnections
        End Get
        Set(ByVal value As Short)
            _TotalFMDisconnections = value
            SetvalueInt16(NTLTABLETYPE.ZDATA, 7, value)
        End Set
    End Property

    Public Property DailyFMDisconncetions() As Short
        Get
            Return _DailyFMDisconncetions
        End Get
        Set(ByVal value As Short)
            _DailyFMDisconncetions = value
            ' Slot 8 belongs to DailyFMDisconncetions, and each slot number appears once, so no
            ' two properties write the same slot.
            SetvalueInt16(NTLTABLETYPE.ZDATA, 8, value)
        End Set
    End Property

    Public Property TotalPrinterDisconn() As Short
        Get
            Return _TotalPrinterDisconn
        End Get
        Set(ByVal value As Short)
            _TotalPrinterDisconn = value
            SetvalueInt16(NTLTABLETYPE.ZDATA, 9, value)
        End Set
    End Property

    Public Property DailyPrinterDisconn() As Short
        Get
            Return _DailyPrinterDisconn
        End Get
        Set(ByVal value As Short)
            _DailyPrinterDisconn = value
            SetvalueInt16(NTLTABLETYPE.ZDATA, 10, value)
        End Set
    End Property

    Public Property TotalService() As Short
        Get
            Return _TotalService
        End Get
        Set(ByVal value As Short)
            _TotalService = value
            SetvalueInt16(NTLTABLETYPE.ZDATA, 11, value)
        End Set
    End Property

    Public Property DailyService() As Short
        Get
            Return _DailyService
        End Get
        Set(ByVal value As Short)
            _DailyService = value
            ' Slot 12 is the highest one used, and each daily and total pair sits in adjacent
            ' slots with the total first.
            SetvalueInt16(NTLTABLETYPE.ZDATA, 12, value)
        End Set
    End Property
End Class
