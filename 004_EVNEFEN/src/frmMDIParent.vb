Imports System.Data.OleDb
Imports System.Deployment.Application
Imports System.Threading.Thread
Imports EVNEFEN.Win32.WinApiBool


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmMDIParent
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents VICStateFundingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GlobalQKFSOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QKFSAquittalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbWebOptions As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents WebEnrolmentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WebSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KMOnlineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnrolmentsOnlineViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmergencyContactsMedAllergiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QLDCensusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GapFeeAuditReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmergencyListsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbQGrants As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ForecastToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbNSWStartStrong As System.Windows.Forms.ToolStripButton
    Friend WithEvents TestingProceduresToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' These declarations use the short type names without the System.Windows.Forms prefix.
    ''' They resolve only through a project-wide import, because the Imports at the top of this
    ''' file do not include that namespace.
    ''' </summary>
    Friend WithEvents tspEarlyWorksDropDown As ToolStripDropDownButton
    Friend WithEvents EarlyWorksIntegrationToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents tbsQKFSAcquittal As ToolStripMenuItem
    Friend WithEvents EntitlementQueriesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MessageForFamilyPortalToolStripMenuItem As ToolStripMenuItem

    ' definitions used for screens that are displayed from the main menus
    Dim Screen_DBComponents As frmCreateDBComponents
    ''' <summary>
    ''' Each of these fields holds at most one form of its type and is Nothing until assigned. A
    ''' form that has been closed and disposed stays referenced here until the field is cleared
    ''' or reassigned. Check IsDisposed before reusing one.
    ''' </summary>
    Dim Screen_QueryPaymentsCCBApprovals As frmQueryPaymentsCCBApprovals
    Dim Screen_CentreDetails As frmCentreMaint
    Dim Screen_Report_FamilyStatements As frmFamilyStatements
    Dim Screen_Report_CCMSPayments As frmCCMSPayments
    Dim Screen_Report_CCMSEnrollments As frmCCMSEnrollments
    Dim Screen_Report_CCMSEnrollmentsConectDet As frmCCMSEnrolmentsContactDet
    Dim Screen_Report_EmergencyList As frmEmergencyReport

    ''' <summary>
    ''' There is one value per application, reached through the class name. It is Nothing until
    ''' assigned. Any code in the program can overwrite it, and after that every reader sees the
    ''' new form.
    ''' </summary>
    Public Shared Instance As frmMDIParent

    'store definitions for all screen forms that are open in the program

    'showing the Common Wealth logo 28022018

    ''' <summary>
    ''' This is Shared, so code with no reference to the form can reach it through the class
    ''' name. It is Nothing until some code assigns it, so callers must check for Nothing before
    ''' using it. Calls made through a Dispatcher run on the thread that owns that dispatcher,
    ''' not on the calling thread.
    ''' </summary>
    Public Shared uiDispatcher As System.Windows.Threading.Dispatcher

    ' variables used for declaring a Keyboard Hook to allow keyboard derived functions
    ' such as repeat keys, when pressed together, to set a flag that can be seen in a
    ' screen where an action needs to be taken on a set of records.  The function of
    ' the keyboard shortcut is set up in the screen that needs the function rather
    ' than through this centralised screen.  see frmCCMSFamilies as an example
    Dim WH_MOUSE As Integer
    ''' <summary>
    ''' These two fields are Integers declared without a value, so each is 0 until code assigns
    ''' it. They are not constants. Each must hold the intended hook identifier before it is
    ''' passed to any hook call.
    ''' </summary>
    Dim WH_KEYBOARD As Integer
    ''' <summary>
    ''' The hook callback is kept in a field rather than a local variable so that it stays
    ''' reachable for as long as this form exists. A delegate handed to native code and held
    ''' only in a local can be garbage collected while the native side still calls it. That
    ''' would fail unpredictably, away from the call that installed it. Assign it before the
    ''' hook is installed and keep it set until the hook is removed.
    ''' </summary>
    Dim hookproc As Win32.CallBack

End Class
