Imports System.ComponentModel
Imports System.Drawing.Design
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Runtime.Serialization
'''<Summary>
''' Represents a cached report that can be processed by the report viewer control.
'''</Summary>
<ToolboxBitmap(GetType(ExportOptions),"report.bmp")>  _
Public Class CachedFunctionalDetail
	Inherits Component
	Implements ICachedReport

	'''<Summary>
	''' Gets a value indicating whether the report is a cached report.
	'''<br></br><br>This method must be overriden and return true 
	''' for the Report Viewer to consider this as a cached report</br>
	'''<br>To modify the cache settings override the CacheTimeOut, 
	''' SharedDBLogonInfo and Customized CacheKey.</br>
	'''</Summary>
	Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
		Get
			' The getter always answers False and the setter body is empty, so assigning True to
			' an instance changes nothing. Only a derived class that overrides the property can
			' make the viewer see this report as cached.
			Return False
		End Get
		Set
		End Set
	End Property

	'''<Summary>
	''' Represents if the RLDB logon information should be shared between
	''' two similar reports.
	'''<br></br><br>When True the rptdoc should share the LogonInfo with any 
	''' other report that has the same Customized Key return by 
	''' GetCustomizedCacheKey(RequestContext) function</br>
	'''</Summary>
	Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
		Get
			' This is always False, and any assigned value is dropped. GetCustomizedCacheKey also
			' yields Nothing, so this class supplies no customized key to group reports by.
			Return False
		End Get
		Set
		End Set
	End Property

	'''<Summary>
	''' Represents when the report Cache will get out of date.
	'''</Summary>
	Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
		Get
			' TimeSpan is a structure, so Return Nothing gives its default value. The getter
			' yields TimeSpan.Zero (00:00:00) rather than a null, and assignments are discarded by
			' the empty setter.
			Return Nothing
		End Get
		Set
		End Set
	End Property

	'''<Summary>
	''' Used for creating the rptdoc, this method allows the class to run 
	''' pre-processing code before creating the report
	'''</Summary>
	Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
		' No pre-processing runs and no ReportDocument is built; the caller receives a null
		' reference. A derived class must override this to return a report instance.
		Return Nothing
	End Function

	'''<Summary>
	''' Returns a string that represents a unique value for this report.
	''' The report viewer uses this value for linking the cache to 
	''' report source (instead of reportnamesource).
	''' </Summary>
	Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
		' The request argument is never read, so every request gets the same result, Nothing.
		Return Nothing
	End Function

End Class

''' <summary>
''' A strongly typed Crystal Reports class derived from ReportClass, with one read-only property per
''' report section. Group sections are declared as headers 1 to 4, then Section14, then footers 4
''' down to 1, the way nested groups open and close.
''' </summary>
Public Class FunctionalSummary
	Inherits ReportClass

	''' <summary>
	''' This overrides the base property so that reading it always yields Nothing. The setter keeps
	''' nothing, so a value assigned here can never be read back.
	''' </summary>
	Public Overrides Property ResourceName() As String
		Get
			Return Nothing
		End Get
		Set(ByVal Value As String)
			'do nothing
		End Set
	End Property

	''' <summary>
	''' Browsable(False) keeps this property out of the designer's property grid, and the Hidden
	''' setting stops the designer from writing it into generated code. The same pair of attributes
	''' is repeated on every section property below.
	''' </summary>
	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			' Callers always get a null Section from this getter; nothing in this class reads the
			' report's own sections.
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
	Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Nothing
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property GroupHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Nothing
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property GroupHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Nothing
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property GroupHeaderSection3() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Nothing
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property GroupHeaderSection4() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Nothing
		End Get
	End Property

	''' <summary>
	''' Section14 is declared between the fourth group header and the fourth group footer; its
	''' getter also returns Nothing.
	''' </summary>
	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property Section14() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Nothing
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property GroupFooterSection4() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Nothing
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property GroupFooterSection3() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Nothing
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property GroupFooterSection2() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Nothing
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property GroupFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Nothing
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Nothing
		End Get
	End Property

	<Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
	Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Nothing
		End Get
	End Property
End Class
