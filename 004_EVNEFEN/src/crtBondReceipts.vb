''' <summary>
''' The crtBondReceipts report. Made by modBondReceipt. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtBondReceipts
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections("GroupHeaderSection2")
        End Get
    End Property
End Class
