' Declares the controls and a few private fields of a Windows Forms designer class, and releases
' its component container when the form is disposed. The controls fall into groups by name: pairs
' of check boxes, value text boxes with unit combo boxes, and parallel Red and Yellow sets of text
' boxes and combo boxes for the ActivityList and PopupReminder prefixes. Every control field is
' declared WithEvents, so any handler bound to it with a Handles clause follows whichever control
' instance is assigned to the field.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class CreateProject
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' In Visual Basic a WithEvents field is backed by a property, so assigning a new control
    ''' detaches Handles-bound handlers from the old instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents InitialAssignmentNotes As LinqLayer.SpellCheckTextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    ''' <summary>
    ''' These four check boxes form two pairs, one for Unprocessed and one for NotUnprocessed, each
    ''' split between TaskList and Popup.
    ''' </summary>
    Friend WithEvents ProjectStatusUnprocessedTaskListOn As System.Windows.Forms.CheckBox
    Friend WithEvents ProjectStatusUnprocessedPopupOn As System.Windows.Forms.CheckBox
    Friend WithEvents ProjectStatusNotUnprocessedTaskListOn As System.Windows.Forms.CheckBox
    Friend WithEvents ProjectStatusNotUnprocessedPopupOn As System.Windows.Forms.CheckBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each value text box is matched by name with a unit combo box on the next lines; the text is
    ''' not checked as a number here.
    ''' </summary>
    Friend WithEvents ProjectStatusUnprocessedTaskListValue As System.Windows.Forms.TextBox
    Friend WithEvents ProjectStatusUnprocessedPopupValue As System.Windows.Forms.TextBox
    Friend WithEvents ProjectStatusUnprocessedTaskListUnits As System.Windows.Forms.ComboBox
    Friend WithEvents ProjectStatusUnprocessedPopupUnit As System.Windows.Forms.ComboBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents PopupReminderYellow As System.Windows.Forms.CheckBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    ''' <summary>
    ''' The Red and Yellow text boxes come as parallel sets for each of ActivityList and
    ''' PopupReminder, each set with Cost, Hours, Price and Delivery fields. A change to one set
    ''' usually needs the matching change in the others.
    ''' </summary>
    Friend WithEvents ActivityListRedCost As System.Windows.Forms.TextBox
    Friend WithEvents PopupReminderRedCost As System.Windows.Forms.TextBox
    Friend WithEvents ActivityListRedHours As System.Windows.Forms.TextBox
    Friend WithEvents PopupReminderRedHours As System.Windows.Forms.TextBox
    Friend WithEvents ActivityListYellowPrice As System.Windows.Forms.TextBox
    Friend WithEvents PopupReminderYellowPrice As System.Windows.Forms.TextBox
    Friend WithEvents ActivityListYellowDelivery As System.Windows.Forms.TextBox
    Friend WithEvents ActivityListYellowCost As System.Windows.Forms.TextBox
    Friend WithEvents ActivityListYellowHours As System.Windows.Forms.TextBox
    Friend WithEvents PopupReminderYellowCost As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents ActivityListRed As System.Windows.Forms.CheckBox
    Friend WithEvents PopupReminderRed As System.Windows.Forms.CheckBox
    Friend WithEvents ActivityListYellow As System.Windows.Forms.CheckBox
    Friend WithEvents PopupReminderRedPrice As System.Windows.Forms.TextBox
    Friend WithEvents ActivityListRedPrice As System.Windows.Forms.TextBox
    Friend WithEvents ActivityListRedDelivery As System.Windows.Forms.TextBox
    Friend WithEvents PopupReminderRedDelivery As System.Windows.Forms.TextBox
    Friend WithEvents PopupReminderYellowHours As System.Windows.Forms.TextBox
    Friend WithEvents PopupReminderYellowDelivery As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The Price and Cost text boxes in each Red or Yellow set are matched by name with one of
    ''' these Staff combo boxes.
    ''' </summary>
    Friend WithEvents ActivityListRedPriceStaff As System.Windows.Forms.ComboBox
    Friend WithEvents PopupReminderRedPriceStaff As System.Windows.Forms.ComboBox
    Friend WithEvents ActivityListYellowPriceStaff As System.Windows.Forms.ComboBox
    Friend WithEvents PopupReminderYellowPriceStaff As System.Windows.Forms.ComboBox
    Friend WithEvents ActivityListYellowCostStaff As System.Windows.Forms.ComboBox
    Friend WithEvents PopupReminderRedCostStaff As System.Windows.Forms.ComboBox
    Friend WithEvents ActivityListRedCostStaff As System.Windows.Forms.ComboBox
    Friend WithEvents PopupReminderYellowCostStaff As System.Windows.Forms.ComboBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label

    ''' <summary>
    ''' These fields are Integer despite the lng prefix, so they hold 32-bit values and start at 0
    ''' until assigned.
    ''' </summary>
    Private lngExistingProjectID As Integer
    Private lngContactID As Integer
    ''' <summary>
    ''' This string starts as Nothing, not an empty string, until assigned.
    ''' </summary>
    Private strProjectAlias As String
    Private ProjectID As Integer

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base form is still disposed even if disposing the
        ' component container throws.
        Try
            ' When disposing is False the call comes from finalization, and managed objects must
            ' not be touched. The container is Nothing if no components were ever added to it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form.Dispose releases the window handle and its child controls, so it must
            ' run on both the disposing and finalizing paths.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
