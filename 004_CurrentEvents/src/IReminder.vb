Imports System.Collections.Generic

''' <summary>
''' Members use the Reminders type for the EventType and PriorityLevel enums and for list elements,
''' so implementers depend on that class as well as this interface.
''' </summary>
Public Interface IReminder

    ''' <summary>
    ''' Contains the ID value of the event the reminder is for
    ''' </summary>
    Property EventID() As Integer

    ''' <summary>
    ''' Contains the object value of when this event is to occur
    ''' </summary>
    Property EventDate() As Date

    ''' <summary>
    ''' Contains the object value of the time of day of the event
    ''' </summary>
    Property EventTime() As Date

    Property Desc() As String

    Property Notes() As String

    ''' <summary>
    ''' Identifies the reminder itself; the event it belongs to is held separately in EventID.
    ''' </summary>
    Property ID() As Integer

    ''' <summary>
    ''' Contains the ID value of the associated contact, if any
    ''' </summary>
    Property ContactID() As Integer

    ''' <summary>
    ''' Contains the EventType used to enum either an Event or a Task
    ''' </summary>
    Property EventTypeID() As Reminders.EventType

    ''' <summary>
    ''' A string value of whether this is a Reminder or Task
    ''' </summary>
    Property EventFrom() As String

    Property Done() As Boolean

    ''' <summary>
    ''' Holds the event Priority from the enum "PriorityLevel"
    ''' </summary>
    Property Priority() As Reminders.PriorityLevel

    ''' <summary>
    ''' holds the customer company name if one is linked, otherwise string value of "Unspecified"
    ''' </summary>
    Property CompanyName() As String

    ''' <summary>
    ''' The DateTime setting of when this Reminder will be shown to the user
    ''' </summary>
    Property ReminderDate() As Date

    ''' <summary>
    ''' Holds the ID value of the Employee linked to this Reminder instance
    ''' </summary>
    Property EmployeeID() As Integer

    ''' <summary>
    ''' Holds the enum value of what to do with this instance of the Reminder
    '''  (Dismiss, Snooze, View)
    ''' </summary>
    Property PopupOption() As Integer

    ''' <summary>
    ''' Flag setting for the Reminders forms to display a Balloon reminder
    ''' or simply an entry in the list box
    ''' </summary>
    Property DisplayBalloon() As Boolean

    ''' <summary>
    ''' a flag referring to whether the instance of the Reminder has been acknowledged by the user.
    ''' </summary>
    Property Dismissed() As Boolean

    ''' <summary>
    ''' Kept as its own flag, separate from Dismissed.
    ''' </summary>
    Property Unread() As Boolean

    Sub ShowBalloon()

    Sub Dismiss()

    Sub DismissAll()

    ''' <summary>
    ''' Typed as a list of the concrete Reminders class, not IReminder, so other implementations of
    ''' this interface cannot be held here.
    ''' </summary>
    Property CurrentReminders() As List(Of Reminders)

    Function GetCurrentEvents() As List(Of Reminders)

End Interface
