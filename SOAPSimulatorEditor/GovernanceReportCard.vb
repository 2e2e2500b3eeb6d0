Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel
''' <summary>
''' A strongly typed Crystal Reports class for the governance report card. It exposes numbered
''' section properties, two report header sections and one parameter field property, and every
''' getter in it returns Nothing.
''' </summary>
Public Class GovernanceReportCard
	Inherits ReportClass

	''' <summary>
	''' Reading ResourceName always gives Nothing, and writes are ignored by the empty setter.
	''' </summary>
	Public Overrides Property ResourceName() As String
		Get
			Return Nothing
		End Get
		Set(ByVal Value As String)
			' do nothing
		End Set
	End Property

	''' <summary>
	''' This is hidden from the property grid and from designer code serialization, as are all the
	''' properties that follow.
	''' </summary>
	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property TSection5() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Nothing
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property TSection6() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Nothing
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property ReportHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Nothing
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property ReportHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Nothing
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property TSection7() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Nothing
		End Get
	End Property

	''' <summary>
	''' TSection1 is declared after TSection7, so a section's number does not give its position in
	''' this class. Its getter yields Nothing like the rest.
	''' </summary>
	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property TSection1() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Nothing
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property TSection3() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Nothing
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property TSection4() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Nothing
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property TSection8() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Nothing
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property TSection2() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Nothing
		End Get
	End Property

	''' <summary>
	''' Unlike the others, this property is typed as CrystalDecisions.Shared.IParameterField rather
	''' than Section, yet it carries the same designer attributes.
	''' </summary>
	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property Parameter_GovernanceReportCardDetailsrpt_Pm_CategoryScoreCategory() As CrystalDecisions.Shared.IParameterField
		Get
			' This returns Nothing, so no parameter field object is handed out through this
			' property.
			Return Nothing
		End Get
	End Property

End Class
