' Declares, in one part of a partial Windows Forms class, the control fields for five groups of
' beep settings: bad sync, jammer alarm, near tag, outs and ins. Each group repeats one pattern of
' lblSeg labels plus a label and combo box for first beep time, odds beep time, evens beep time,
' off time and times. Four groups also have a panel, and three carry a check box. Declaring the
' fields Friend WithEvents lets other code in the same assembly reach the controls and lets
' methods of this class bind to their events with Handles clauses.
Imports System
Imports System.Windows.Forms

Partial Public Class FormShowReport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Bad sync group, the only one here declared without a panel or check box field.
    ''' </summary>
    Friend WithEvents lblSegOffTimeBadSync As System.Windows.Forms.Label
    Friend WithEvents lblSegFirstBeepTimeBadSync As System.Windows.Forms.Label
    Friend WithEvents lblFirstBeepTimeBadSync As System.Windows.Forms.Label
    ''' <summary>
    ''' Within a group, a setting's label and combo share one suffix, as in lblFirstBeepTimeBadSync
    ''' and cmbFirstBeepTimeBadSync. Renaming a field breaks every Handles clause and reference that
    ''' names it, and the compiler reports each one.
    ''' </summary>
    Friend WithEvents cmbFirstBeepTimeBadSync As System.Windows.Forms.ComboBox
    Friend WithEvents lblSegOddsBeepTimeBadSync As System.Windows.Forms.Label
    Friend WithEvents lblOddsBeepTimeBadSync As System.Windows.Forms.Label
    Friend WithEvents cmbOddsBeepTimeBadSync As System.Windows.Forms.ComboBox
    Friend WithEvents lblSegEvensBeepTimeBadSync As System.Windows.Forms.Label
    Friend WithEvents lblEvensBeepTimeBadSync As System.Windows.Forms.Label
    Friend WithEvents cmbEvensBeepTimeBadSync As System.Windows.Forms.ComboBox
    Friend WithEvents lblOffTimeBadSync As System.Windows.Forms.Label
    Friend WithEvents cmbOffTimeBadSync As System.Windows.Forms.ComboBox
    Friend WithEvents lblTimesBadSync As System.Windows.Forms.Label
    Friend WithEvents cmbTimesBadSync As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' The jammer group adds a level label, a threshold combo, an enable check box and a
    ''' sensitivity label to the common timing set.
    ''' </summary>
    Friend WithEvents pnlJammerAlarm As System.Windows.Forms.Panel
    Friend WithEvents lblJammerAlarms As System.Windows.Forms.Label
    Friend WithEvents lblJammerLevel As System.Windows.Forms.Label
    Friend WithEvents cmbThresholdJammer As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Because the field is WithEvents, assigning a new CheckBox to it detaches Handles-bound
    ''' handlers from the old control and attaches them to the new one. Setting it to Nothing leaves
    ''' those handlers unbound.
    ''' </summary>
    Friend WithEvents chkEnableJammerAlarm As System.Windows.Forms.CheckBox
    Friend WithEvents lblSensitivityJammer As System.Windows.Forms.Label
    Friend WithEvents lblSegOffTimeJammerAlarm As System.Windows.Forms.Label
    Friend WithEvents lblSegFirstBeepTimeJammerAlarm As System.Windows.Forms.Label
    Friend WithEvents lblFirstBeepTimeJammerAlarm As System.Windows.Forms.Label
    Friend WithEvents cmbFirstBeepTimeJammerAlarm As System.Windows.Forms.ComboBox
    Friend WithEvents lblSegOddsBeepTimeJammerAlarm As System.Windows.Forms.Label
    Friend WithEvents lblOddsBeepTimeJammerAlarm As System.Windows.Forms.Label
    Friend WithEvents cmbOddsBeepTimeJammerAlarm As System.Windows.Forms.ComboBox
    Friend WithEvents lblSegEvensBeepTimeJammerAlarm As System.Windows.Forms.Label
    Friend WithEvents lblEvensBeepTimeJammerAlarm As System.Windows.Forms.Label
    Friend WithEvents cmbEvensBeepTimeJammerAlarm As System.Windows.Forms.ComboBox
    Friend WithEvents lblOffTimeJammerAlarm As System.Windows.Forms.Label
    Friend WithEvents cmbOffTimeJammerAlarm As System.Windows.Forms.ComboBox
    Friend WithEvents lblTimesJammerAlarm As System.Windows.Forms.Label
    Friend WithEvents cmbTimesJammerAlarm As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Near tag group, whose heading label is declared last. The order of field declarations does
    ''' not decide layout: position and stacking come from each control's properties and from the
    ''' order controls are added to a Controls collection.
    ''' </summary>
    Friend WithEvents pnlNearTagAlarm As System.Windows.Forms.Panel
    Friend WithEvents lblSegOffTimeNearTag As System.Windows.Forms.Label
    Friend WithEvents lblSegFirstBeepTimeNearTag As System.Windows.Forms.Label
    Friend WithEvents lblFirstBeepTimeNearTag As System.Windows.Forms.Label
    ''' <summary>
    ''' The near tag group's enable check box sits among its timing fields rather than with its
    ''' heading label.
    ''' </summary>
    Friend WithEvents chkEnableNearTag As System.Windows.Forms.CheckBox
    Friend WithEvents cmbFirstBeepTimeNearTag As System.Windows.Forms.ComboBox
    Friend WithEvents lblSegOddsBeepTimeNearTag As System.Windows.Forms.Label
    Friend WithEvents lblOddsBeepTimeNearTag As System.Windows.Forms.Label
    Friend WithEvents cmbOddsBeepTimeNearTag As System.Windows.Forms.ComboBox
    Friend WithEvents lblSegEvensBeepTimeNearTag As System.Windows.Forms.Label
    Friend WithEvents lblEvensBeepTimeNearTag As System.Windows.Forms.Label
    Friend WithEvents cmbEvensBeepTimeNearTag As System.Windows.Forms.ComboBox
    Friend WithEvents lblOffTimeNearTag As System.Windows.Forms.Label
    Friend WithEvents cmbOffTimeNearTag As System.Windows.Forms.ComboBox
    Friend WithEvents lblTimesNearTag As System.Windows.Forms.Label
    Friend WithEvents cmbTimesNearTag As System.Windows.Forms.ComboBox
    Friend WithEvents lblNearTagAlarms As System.Windows.Forms.Label

    ''' <summary>
    ''' The outs group carries no threshold combo. Its only check box is chkSilenceOutsPC2, declared
    ''' with the people counter label after the timing set.
    ''' </summary>
    Friend WithEvents pnlOutsBeep As System.Windows.Forms.Panel
    Friend WithEvents lblSegOffTimeOuts As System.Windows.Forms.Label
    Friend WithEvents lblSegFirstBeepTimeOuts As System.Windows.Forms.Label
    Friend WithEvents lblFirstBeepTimeOuts As System.Windows.Forms.Label
    Friend WithEvents cmbFirstBeepTimeOuts As System.Windows.Forms.ComboBox
    Friend WithEvents lblSegOddsBeepTimeOuts As System.Windows.Forms.Label
    Friend WithEvents lblOddsBeepTimeOuts As System.Windows.Forms.Label
    Friend WithEvents cmbOddsBeepTimeOuts As System.Windows.Forms.ComboBox
    Friend WithEvents lblSegEvensBeepTimeOuts As System.Windows.Forms.Label
    Friend WithEvents lblEvensBeepTimeOuts As System.Windows.Forms.Label
    Friend WithEvents cmbEvensBeepTimeOuts As System.Windows.Forms.ComboBox
    Friend WithEvents lblOffTimeOuts As System.Windows.Forms.Label
    Friend WithEvents cmbOffTimeOuts As System.Windows.Forms.ComboBox
    Friend WithEvents lblTimesOuts As System.Windows.Forms.Label
    Friend WithEvents cmbTimesOuts As System.Windows.Forms.ComboBox
    Friend WithEvents lblPeopleCounterOutsBeeps As System.Windows.Forms.Label
    Friend WithEvents chkSilenceOutsPC2 As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' The ins group uses the same lblSeg, FirstBeepTime, OddsBeepTime and EvensBeepTime pattern as
    ''' the other groups, with the Ins suffix.
    ''' </summary>
    Friend WithEvents pnlInsBeep As System.Windows.Forms.Panel
    Friend WithEvents lblSegOffTimeIns As System.Windows.Forms.Label
    Friend WithEvents lblSegFirstBeepTimeIns As System.Windows.Forms.Label
    Friend WithEvents lblFirstBeepTimeIns As System.Windows.Forms.Label
    Friend WithEvents cmbFirstBeepTimeIns As System.Windows.Forms.ComboBox
    Friend WithEvents lblSegOddsBeepTimeIns As System.Windows.Forms.Label
    Friend WithEvents lblOddsBeepTimeIns As System.Windows.Forms.Label
    Friend WithEvents cmbOddsBeepTimeIns As System.Windows.Forms.ComboBox
    Friend WithEvents lblSegEvensBeepTimeIns As System.Windows.Forms.Label
    Friend WithEvents lblEvensBeepTimeIns As System.Windows.Forms.Label
    Friend WithEvents cmbEvensBeepTimeIns As System.Windows.Forms.ComboBox
    Friend WithEvents lblOffTimeIns As System.Windows.Forms.Label

End Class
