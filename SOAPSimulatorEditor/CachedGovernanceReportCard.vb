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
Public Class CachedGovernanceReportCard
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
			' This returns False on every read. The setter body is empty, so an assigned value is
			' lost, and the property stays False unless a derived class overrides it.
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
			' Like IsCacheable, this is fixed at False, and its setter stores nothing.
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
			' Nothing becomes the TimeSpan default here, so for example CacheTimeOut.TotalSeconds
			' reads 0.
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
		' No pre-processing is done and no ReportDocument is created; the method returns a null
		' reference. A derived class has to supply the report by overriding it.
		Return Nothing
	End Function

	'''<Summary>
	''' Returns a string that represents a unique value for this report.
	''' The report viewer uses this value for linking the cache to 
	''' report source (instead of reportnamesource).
	''' </Summary>
	Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
		' The request parameter is unused; whatever the request, the key returned is Nothing.
		Return Nothing
	End Function

End Class
