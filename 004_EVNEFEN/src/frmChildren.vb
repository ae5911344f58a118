' Declares part of a Windows Forms window for a child's record. It holds designer-managed
' controls: check boxes for funding and eligibility categories with paired start-date text boxes
' and labels, visa and school-transition combo boxes, gender radio buttons, an enrolments grid on
' its own tab page, and lookup and restore buttons. It also holds form-level data fields. The
' Partial modifier merges these members with any other declarations of frmChildren into a single
' class.
Imports System.ServiceModel
Imports System.xml.XPath
Imports System.web.Services
Imports System.Web.Services.Protocols
Imports DordaNia.Services
Imports DordaNia.Stones
Imports Microsoft.Extensions.Caching.Memory
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Models
Imports KM.Cache


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmChildren
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control here is declared WithEvents, so methods of this class can attach to its events
    ''' with a Handles clause. Assigning a new control to one of these fields moves those handlers
    ''' from the old instance to the new one.
    ''' </summary>
    Friend WithEvents chkQKFSACCS As System.Windows.Forms.CheckBox
    Friend WithEvents chkQKFS_KinshipCare As System.Windows.Forms.CheckBox
    Friend WithEvents chkQKFS_MultiBrithChild As System.Windows.Forms.CheckBox
    Friend WithEvents chkQKFS_Discretionary As System.Windows.Forms.CheckBox
    Friend WithEvents chkQKFS_ChildRepeating As System.Windows.Forms.CheckBox
    Friend WithEvents chkQKFS_RefugeeOrHumanitarianVisa As System.Windows.Forms.CheckBox
    Friend WithEvents lblQKFS_Heading As System.Windows.Forms.Label
    Friend WithEvents chkStartStrong As System.Windows.Forms.CheckBox
    Friend WithEvents lblQKFSDailyAmount As System.Windows.Forms.Label
    Friend WithEvents txtQKFSDailyAmount As System.Windows.Forms.TextBox
    Friend WithEvents cboQKFS_RefugeeOrHumanitarianVisa As System.Windows.Forms.ComboBox
    Friend WithEvents rdoNotStated As System.Windows.Forms.RadioButton
    Friend WithEvents rdoNonBinary As System.Windows.Forms.RadioButton
    Friend WithEvents chkQKFS_childFormalProtectionCare As System.Windows.Forms.CheckBox
    Friend WithEvents chkChildDeptVeteranAffairsCard As System.Windows.Forms.CheckBox
    Friend WithEvents chkChildHealthCareCard As System.Windows.Forms.CheckBox
    Friend WithEvents chkQKFS_ChildFamilyTaxBenefitA As System.Windows.Forms.CheckBox
    Friend WithEvents chkQKFS_ChildFamilyTaxBenefitB As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The start dates are plain TextBox controls, not date pickers, so they accept any text;
    ''' nothing in these declarations limits the format.
    ''' </summary>
    Friend WithEvents txtChildHealthCareCardStartDate As System.Windows.Forms.TextBox
    Friend WithEvents lblchildHealthCareCardStartDate As System.Windows.Forms.Label
    Friend WithEvents txtchildKinshipCareStartDate As System.Windows.Forms.TextBox
    Friend WithEvents lblchildKinshipCareStartDate As System.Windows.Forms.Label
    Friend WithEvents txtchildDiscretionaryStartDate As System.Windows.Forms.TextBox
    Friend WithEvents lblchildDiscretionaryStartDate As System.Windows.Forms.Label
    Friend WithEvents txtchildDeptVeteranAffairsCardStartDate As System.Windows.Forms.TextBox
    Friend WithEvents lblchildDeptVeteranAffairsCardStartDate As System.Windows.Forms.Label
    Friend WithEvents lblParentGapFeeIfAny As System.Windows.Forms.Label
    Friend WithEvents txtchildFormalProtectionCareStartDate As System.Windows.Forms.TextBox
    Friend WithEvents lblchildFormalProtectionCareStartDate As System.Windows.Forms.Label
    Friend WithEvents txtChildAccsStartDate As System.Windows.Forms.TextBox
    Friend WithEvents lblChildAccsStartDate As System.Windows.Forms.Label
    Friend WithEvents butLookup As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtDisplayPercentage As System.Windows.Forms.TextBox
    Friend WithEvents chkSocialMedia As System.Windows.Forms.CheckBox
    Friend WithEvents chkObservations As System.Windows.Forms.CheckBox
    Friend WithEvents chkCourtOrderInPlace As System.Windows.Forms.CheckBox
    Friend WithEvents TabEnrolments As System.Windows.Forms.TabPage
    Friend WithEvents grdEnrolments As Janus.Windows.GridEX.GridEX
    Friend WithEvents chkNonEnglish As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisabilities As System.Windows.Forms.CheckBox
    Friend WithEvents txtChildsPhone As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents chkQKFS_TemporaryResidentVisa As System.Windows.Forms.CheckBox
    Friend WithEvents cboQKFS_TemporaryResidentVisa As System.Windows.Forms.ComboBox
    Friend WithEvents lblTransitionToSchool As System.Windows.Forms.Label
    Friend WithEvents cboQKFS_TransitionSchoolType As System.Windows.Forms.ComboBox
    Friend WithEvents chkEarlyWorks As System.Windows.Forms.CheckBox
    Friend WithEvents butRestore As System.Windows.Forms.Button

    Private Const V As String = ""

    ''' <summary>
    ''' A class-level Dim makes these fields Private. They live as long as the form, so their values
    ''' carry from one event handler to the next. The DataTable and DataRow fields are Nothing until
    ''' something assigns them, so code that reads them must allow for that.
    ''' </summary>
    Dim dtChildren As DataTable
    Dim dr As DataRow
    Dim dtWaitingList As DataTable
    Dim dtImmunisations As DataTable
    ''' <summary>
    ''' tt starts as Nothing, not an empty string, because String fields get no initial value here.
    ''' </summary>
    Dim tt As String
    ''' <summary>
    ''' Cancelling starts False, the default for a Boolean field, and keeps whatever value it is
    ''' given between handler calls.
    ''' </summary>
    Dim Cancelling As Boolean

    ''' <summary>
    ''' This holds at most one lookup form for this window at a time, and it is Nothing until one is
    ''' assigned.
    ''' </summary>
    Private _LookupFrm As frmLookupSingle

End Class
