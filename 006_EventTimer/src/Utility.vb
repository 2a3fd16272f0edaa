''' <summary>
''' Declares one enumeration giving each event category a distinct integer code from 1 to 17,
''' without gaps.
''' </summary>
Module Utility
''' <summary>
''' Zero matches no member, so an unassigned EventTypes variable names no category.
''' </summary>
Public Enum EventTypes
    CALL_EVENT = 1
    TODO_EVENT = 2
    SCHD_EVENT = 3
    DEAD_EVENT = 4
    STAT_EVENT = 5
    ESTI_EVENT = 6
    NOTE_EVENT = 7
    PROJECT_EVENT = 8
    TIMECARD_EVENT = 9
    EMAIL_EVENT = 10
    CASE_EVENT = 11
    CASE_STAT_EVENT = 12
    DOCUMENT_EVENT = 13
    EXTENSION_EVENT = 14
    UNPROCESSED_EVENT = 15
    ALERT_EVENT = 16
    REVIEW_EVENT = 17
End Enum
End Module
