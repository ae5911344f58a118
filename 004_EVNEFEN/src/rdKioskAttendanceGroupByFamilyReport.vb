''' <summary>
''' Typed Crystal Reports wrapper that points the engine at the embedded report file. It also
''' exposes the report's first five sections by position.
''' </summary>
Public Class rdKioskAttendanceGroupByFamilyReport
   Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

   ''' <summary>
   ''' Always returns the fixed .rpt name, and the setter ignores any assigned value.
   ''' </summary>
   Public Overrides Property ResourceName() As String
      Get
         Return "rdKioskAttendanceGroupByFamilyReport.rpt"
      End Get
      Set(value As String)
         ' Do nothing
      End Set
   End Property

   Public Overrides Property NewGenerator() As Boolean
      Get
         ' Fixed to True, and assignments are ignored.
         Return True
      End Get
      Set(value As Boolean)
         ' Do nothing
      End Set
   End Property

   Public Overrides Property FullResourceName() As String
      Get
         ' Namespace-qualified manifest name, which must match the embedded resource's name for
         ' the report to load.
         Return "EVNEFEN.rdKioskAttendanceGroupByFamilyReport.rpt"
      End Get
      Set(value As String)
         ' Do nothing
      End Set
   End Property

   ''' <summary>
   ''' Hidden from the property grid and from designer serialization, so these section accessors are
   ''' never persisted.
   ''' </summary>
   <System.ComponentModel.Browsable(False), _
   System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
      Get
         ' Section1 to Section5 map to indices 0 to 4 of ReportDefinition.Sections. Reading one
         ' past the report's last section fails at that index.
         Return Me.ReportDefinition.Sections(0)
      End Get
   End Property

   <System.ComponentModel.Browsable(False), _
   System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
      Get
         Return Me.ReportDefinition.Sections(1)
      End Get
   End Property

   <System.ComponentModel.Browsable(False), _
   System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
      Get
         Return Me.ReportDefinition.Sections(2)
      End Get
   End Property

   <System.ComponentModel.Browsable(False), _
   System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
      Get
         Return Me.ReportDefinition.Sections(3)
      End Get
   End Property

   <System.ComponentModel.Browsable(False), _
       System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
      Get
         Return Me.ReportDefinition.Sections(4)
      End Get

   End Property


End Class
