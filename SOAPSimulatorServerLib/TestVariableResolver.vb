''' <summary>
''' Holds state only, with no methods: OriginalRequest beside a working Request, the AAF and ADS
''' sources with their indexes and counts, and an XML node with a path.
''' </summary>
Public Class TestVariableResolver

    Private Null As System.DBNull

    Private m_AAFIndex As Integer
    Private m_ADSIndex As Integer
    Private AAFGroups As GalreVo.AAF.AAFGroupCollection

    Public OriginalRequest As String
    Public M_AAF As GalreVo.AAF
    Public M_ADSGroup As SolsaVel.ADSCollection
    Public Request As String
    Public Index As Integer
    Public AAFCount As Integer
    Public ADSCount As Integer
    Public TotalCount As Integer
    Public node As System.Xml.XmlNode
    Public SyntaxPath As String

End Class
