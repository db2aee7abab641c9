' Holds the settings for one schedule view: its identity, how the start and end dates are chosen,
' the names of five data sources (appointments, appointment statuses, labels, resources, resource
' statuses) and, for each source, a mapping object of text fields. The constructor creates every
' nested date and mapping object, so a new instance can be filled in at once. FieldName gives a
' string key to each setting, grouped by the same sections. DataResult bundles a configuration
' with one DataTable per data source and a set of dates. The DisplayName and Description
' attributes carry the Spanish labels that ComponentModel-aware controls read.
Imports System.ComponentModel

Public Class CLS_eSchedulesConfig_Info

    <DisplayName("Id")>
    Public Property Id As Integer
    <DisplayName("Clave")>
    Public Property Code As String
    <DisplayName("Nombre")>
    Public Property Name As String
    <DisplayName("Descripción")>
    Public Property Description As String
    <DisplayName("Fuera de intervalo")>
    Public Property OutOfInterval As Boolean
    <DisplayName("Origen de datos de catividades")>
    Public Property AppointmentDataSource As String
    <DisplayName("Origen de datos de estatus")>
    Public Property AppointmentStatusDataSource As String
    <DisplayName("Origen de datos de estiquetas")>
    Public Property AppointmentLabelDataSource As String
    <DisplayName("Origen de datos de recursos")>
    Public Property ResourceDataSource As String
    <DisplayName("Origen de datos de estatus de recursos")>
    Public Property ResourceStatusDataSource As String
    <DisplayName("Hora inicial default")>
    Public Property AptStartDateTimeOfDay As String
    <DisplayName("Hora final default")>
    Public Property AptEndDateTimeOfDay As String
    <DisplayName("Filtro de regístros")>
    Public Property AppointmentFilterId As Integer
    <DisplayName("Filtro de recursos")>
    Public Property ResourceFilterId As Integer
    <DisplayName("Flyout")>
    Public Property FlyoutHtmlText As String

    ''' <summary>
    ''' These seven properties have no DisplayName, so anything reading that attribute through
    ''' ComponentModel falls back to the property name.
    ''' </summary>
    Public Property StartDateInfo As CLS_StartDate_Info
    Public Property EndDateInfo As CLS_EndDate_Info
    Public Property AppointmentMapping As CLS_AppointmentMapping_Info
    Public Property AppointmentStatusMapping As CLS_AppointmentStatusMapping_Info
    Public Property AppointmentLabelMapping As CLS_AppointmentLabelMapping_Info
    Public Property ResourceMapping As CLS_ResourceMapping_Info
    Public Property ResourceStatusMapping As CLS_ResourceStatusMapping_Info

    ''' <summary>
    ''' Creating all seven nested objects here lets callers write, for example, ResourceMapping.Id
    ''' on a fresh instance without a null check; assigning Nothing to one of them later removes
    ''' that guarantee for that property.
    ''' </summary>
    Public Sub New()
        StartDateInfo = New CLS_StartDate_Info()
        EndDateInfo = New CLS_EndDate_Info()
        AppointmentMapping = New CLS_AppointmentMapping_Info()
        AppointmentStatusMapping = New CLS_AppointmentStatusMapping_Info()
        AppointmentLabelMapping = New CLS_AppointmentLabelMapping_Info()
        ResourceMapping = New CLS_ResourceMapping_Info()
        ResourceStatusMapping = New CLS_ResourceStatusMapping_Info()
    End Sub

    ''' <summary>
    ''' These are Const, so their values are compiled into any code that uses them, and that code
    ''' must be rebuilt after a value changes. Every key equals its own identifier except Id, whose
    ''' value is "NUM_DOC", so keys cannot be derived from the identifiers.
    ''' </summary>
    Public Class FieldName
        Public Const Id As String = "NUM_DOC"
        Public Const Code As String = "Code"
        Public Const Name As String = "Name"
        Public Const Description As String = "Description"
        Public Const OutOfInterval As String = "OutOfInterval"
        Public Const AptStartDateTimeOfDay As String = "AptStartDateTimeOfDay"
        Public Const AptEndDateTimeOfDay As String = "AptEndDateTimeOfDay"
        ''' <summary>
        ''' The two filter keys use the short prefixes Apt and Res while the properties say
        ''' Appointment and Resource, so the keys cannot be built from property names either.
        ''' </summary>
        Public Const AptFilterId As String = "AptFilterId"
        Public Const ResFilterId As String = "ResFilterId"
        Public Const FlyoutHtmlText As String = "FlyoutHtmlText"
#Region "Date"
        ''' <summary>
        ''' The eight start keys follow, in order, the eight properties of CLS_StartDate_Info, with
        ''' StartDateId in the place of DocumentNumber; the end keys follow CLS_EndDate_Info in the
        ''' same way.
        ''' </summary>
        Public Const StartDateType As String = "StartDateType"
        Public Const StartDate As String = "StartDate"
        Public Const StartDateBookName As String = "StartDateBookName"
        Public Const StartDateFieldName As String = "StartDateFieldName"
        Public Const StartDateId As String = "StartDateId"
        Public Const StartDateIntervalType As String = "StartDateIntervalType"
        Public Const StartDateIntervalValue As String = "StartDateIntervalValue"
        Public Const StartDateExclude As String = "StartDateExclude"
        Public Const EndDateType As String = "EndDateType"
        Public Const EndDate As String = "EndDate"
        Public Const EndDateBookName As String = "EndDateBookName"
        Public Const EndDateFieldName As String = "EndDateFieldName"
        Public Const EndDateId As String = "EndDateId"
        Public Const EndDateIntervalType As String = "EndDateIntervalType"
        Public Const EndDateIntervalValue As String = "EndDateIntervalValue"
        Public Const EndDateExclude As String = "EndDateExclude"
#End Region
#Region "Appointment Mapping"
        ''' <summary>
        ''' AptDataSource belongs to this region although its value lives on the outer class as
        ''' AppointmentDataSource, not on CLS_AppointmentMapping_Info.
        ''' </summary>
        Public Const AptDataSource As String = "AptDataSource"
        Public Const AptId As String = "AptId"
        Public Const AptSubject As String = "AptSubject"
        Public Const AptDescription As String = "AptDescription"
        Public Const AptEnd As String = "AptEnd"
        Public Const AptStart As String = "AptStart"
        Public Const AptAllDay As String = "AptAllDay"
        Public Const AptLabel As String = "AptLabel"
        Public Const AptStatus As String = "AptStatus"
        Public Const AptLocation As String = "AptLocation"
        Public Const AptResourceId As String = "AptResourceId"
#End Region
#Region "Appointment Status Mapping"
        Public Const AptStaDataSource As String = "AptStaDataSource"
        Public Const AptStaId As String = "AptStaId"
        Public Const AptStaDisplayName As String = "AptStaDisplayName"
        Public Const AptStaColor As String = "AptStaColor"
#End Region
#Region "Appointment Label Mapping"
        Public Const AptLblDataSource As String = "AptLblDataSource"
        Public Const AptLblId As String = "AptLblId"
        Public Const AptLblDisplayName As String = "AptLblDisplayName"
        Public Const AptLblColor As String = "AptLblColor"
#End Region
#Region "Resource Mapping"
        Public Const ResDataSource As String = "ResDataSource"
        Public Const ResId As String = "ResId"
        Public Const ResDisplayName As String = "ResDisplayName"
        Public Const ResParentId As String = "ResParentId"
        Public Const ResStatusId As String = "ResStatusId"
#End Region
#Region "Resource Status Mapping"
        Public Const ResStaDataSource As String = "ResStaDataSource"
        Public Const ResStaId As String = "ResStaId"
        Public Const ResStaDisplayName As String = "ResStaDisplayName"
        Public Const ResStaColor As String = "ResStaColor"
        Public Const ResStaImage As String = "ResStaImage"
#End Region
    End Class

    ''' <summary>
    ''' Which properties matter depends on Type, but nothing here enforces that. Because both enums
    ''' start at 0, a new instance has Type INTERVAL, IntervalType CURRENT_DATE, IntervalValue 0 and
    ''' StartDate equal to Date.MinValue.
    ''' </summary>
    Public Class CLS_StartDate_Info

        Public Property Type As eDateType
        Public Property StartDate As Date
        Public Property BookName As String
        Public Property FieldName As String
        Public Property DocumentNumber As Integer
        Public Property IntervalType As eIntervalType
        Public Property IntervalValue As Integer
        Public Property Exclude As Boolean

    End Class

    Public Class CLS_EndDate_Info

        Public Property Type As eDateType
        ''' <summary>
        ''' The end date's value is named AptEndDate here, while its key in FieldName is EndDate and
        ''' the matching start property is StartDate.
        ''' </summary>
        Public Property AptEndDate As Date
        Public Property BookName As String
        Public Property FieldName As String
        Public Property DocumentNumber As Integer
        Public Property IntervalType As eIntervalType
        Public Property IntervalValue As Integer
        Public Property Exclude As Boolean

    End Class

    ''' <summary>
    ''' Every property is a String, including AllDay and ResourceId, so each one holds text and no
    ''' typed value.
    ''' </summary>
    Public Class CLS_AppointmentMapping_Info
        <DisplayName("Id")>
        Public Property AppointmentId As String
        <DisplayName("Asunto")>
        Public Property Subject As String
        <DisplayName("Descripción")>
        Public Property Description As String
        <DisplayName("Fecha final")>
        Public Property [End] As String
        <DisplayName("Fecha inicial")>
        Public Property Start As String
        <DisplayName("Todo el día")>
        Public Property AllDay As String
        <DisplayName("Etiqueta")>
        Public Property Label As String
        <DisplayName("Estatus")>
        Public Property Status As String
        <DisplayName("Ubicación")>
        Public Property Location As String
        <DisplayName("Id de recurso")>
        Public Property ResourceId As String
    End Class

    ''' <summary>
    ''' This class has the same three properties as CLS_AppointmentLabelMapping_Info but is a
    ''' separate type, so an instance of one cannot be assigned to a property of the other.
    ''' </summary>
    Public Class CLS_AppointmentStatusMapping_Info
        <DisplayName("Id")>
        Public Property Id As String
        <DisplayName("Nombre")>
        Public Property DisplayName As String
        <DisplayName("Color")>
        Public Property Color As String
    End Class

    Public Class CLS_AppointmentLabelMapping_Info
        <DisplayName("Id")>
        Public Property Id As String
        <DisplayName("Nombre")>
        Public Property DisplayName As String
        <DisplayName("Color")>
        Public Property Color As String
    End Class

    Public Class CLS_ResourceMapping_Info
        <DisplayName("Id")>
        Public Property Id As String
        <DisplayName("Nombre")>
        Public Property DisplayName As String
        <DisplayName("Id padre")>
        Public Property ParentId As String
        <DisplayName("Id estatus")>
        Public Property StatusId As String
    End Class

    ''' <summary>
    ''' This class repeats the three status properties and adds Image.
    ''' </summary>
    Public Class CLS_ResourceStatusMapping_Info
        <DisplayName("Id")>
        Public Property Id As String
        <DisplayName("Nombre")>
        Public Property DisplayName As String
        <DisplayName("Color")>
        Public Property Color As String
        <DisplayName("Imagen")>
        Public Property Image As String
    End Class

    ''' <summary>
    ''' All properties start as Nothing or Date.MinValue; a caller that reads this result gets only
    ''' the tables and dates that were set.
    ''' </summary>
    Public Class DataResult
        Public Property SchedulesConfigInfo As CLS_eSchedulesConfig_Info
        Public Property TableAppointments As DataTable
        Public Property TableAppointmentStatuses As DataTable
        Public Property TableAppointmentLabels As DataTable
        Public Property TableResources As DataTable
        Public Property TableResourceStatuses As DataTable
        Public Property StartDate As Date
        Public Property EndDate As Date
        ''' <summary>
        ''' The Limit dates are kept apart from StartDate and EndDate, and nothing here keeps the
        ''' two pairs in any order relative to each other.
        ''' </summary>
        Public Property LimitStartDate As Date
        Public Property LimitEndDate As Date
        Public Property ScheduleLayoutXml As String
    End Class

    ''' <summary>
    ''' The values are numbered explicitly, so reordering the members does not change the number
    ''' each one stands for. A Type that was never set reads as INTERVAL.
    ''' </summary>
    Public Enum eDateType
        <ComponentModel.Description("Intervalo")>
        INTERVAL = 0
        <ComponentModel.Description("Solicitar parámetro")>
        PARAMETER = 1
        <ComponentModel.Description("Campo de book")>
        BOOKFIELD = 2
    End Enum

    ''' <summary>
    ''' NONE is 0, so an eFilterSection that was never set reads as NONE.
    ''' </summary>
    Public Enum eFilterSection
        NONE = 0
        APPOINTMENT = 1
        RESOURCE = 2
    End Enum

    ''' <summary>
    ''' The first two members refer to a date, while DAYS through YEARS are units of time. An
    ''' IntervalType that was never set reads as CURRENT_DATE.
    ''' </summary>
    Public Enum eIntervalType
        <ComponentModel.Description("Fecha actual")>
        CURRENT_DATE = 0
        <ComponentModel.Description("Fecha específica")>
        SPECIFIC_DATE = 1
        <ComponentModel.Description("Días")>
        DAYS = 2
        <ComponentModel.Description("Semanas")>
        WEEKS = 3
        <ComponentModel.Description("Meses")>
        MONTHS = 4
        <ComponentModel.Description("Años")>
        YEARS = 5
    End Enum

End Class
