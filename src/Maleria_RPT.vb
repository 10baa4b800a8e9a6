' Binds a Crystal report class to a layout embedded in the assembly under
' "Patho_Lab_Pro.Maleria_RPT.rpt". Overridden properties fix the resource names and the generator
' flag, and their setters discard any assignment. Section1 to Section5 return report definition
' sections by position 0 to 4. They are hidden from the property grid and from designer
' serialization, so they are reached only through code.
Imports System.ComponentModel

Public Class Maleria_RPT
	Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
	
	Public Sub New()
		MyBase.New
	End Sub
	
	Public Overrides Property ResourceName() As String
		Get
			' Short name of the layout file, which FullResourceName prefixes with the namespace.
			Return "Maleria_RPT.rpt"
		End Get
		Set
			'Do nothing
		End Set
	End Property
	
	Public Overrides Property NewGenerator() As Boolean
		Get
			Return true
		End Get
		Set
			'Do nothing
		End Set
	End Property
	
	Public Overrides Property FullResourceName() As String
		Get
			' This string is the layout's embedded resource name in the assembly, so it has to
			' match that resource name.
			Return "Patho_Lab_Pro.Maleria_RPT.rpt"
		End Get
		Set
			'Do nothing
		End Set
	End Property
	
	<Browsable(false),  _
	DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			' Each SectionN returns index N-1 in the layout's section order, so reordering or
			' removing sections in the .rpt changes what these properties return.
			Return Me.ReportDefinition.Sections(0)
		End Get
	End Property
	
	<Browsable(false),  _
	DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(1)
		End Get
	End Property
	
	<Browsable(false),  _
	DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(2)
		End Get
	End Property
	
	<Browsable(false),  _
	DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(3)
		End Get
	End Property
	
	<Browsable(false),  _
	DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			' This is the highest index exposed, so the layout needs at least five sections for
			' this property to return one.
			Return Me.ReportDefinition.Sections(4)
		End Get
	End Property
End Class
