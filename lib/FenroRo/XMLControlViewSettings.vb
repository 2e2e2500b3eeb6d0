' The XML view options are plain public fields in one serializable class, so all of them are saved
' and loaded together. The string fields start empty rather than Nothing, and the optional element
' depth starts at 5.
Namespace XMLControls
    ''' <summary>How XML field views are built and shown (set from the settings dialog).</summary>
    <Serializable()> Public Class XMLControlViewSettings
        Public AutoDate As Boolean
        Public AutoEnum As Boolean
        Public AutoPopulate As Boolean
        Public AutoArray As Boolean
        Public AttributesEnabled As Boolean
        Public ElementsEnabled As Boolean
        Public cbAutoID As Boolean
        Public DateFormat As String = ""
        Public UseXSINil As Boolean
        Public SOAPBodyChildPrefixes As Boolean
        Public SOAPPrettyPrint As Boolean
        Public SOAPVersion As String = ""
        Public OptimizedAbstractParsing As Boolean
        Public OptimizedOptionalElementParsing As Boolean
        ''' <summary>
        ''' Both depth settings are plain integers, and nothing in this class limits their range.
        ''' </summary>
        Public OptimizedOptionalElementDepth As Integer = 5
        Public OptimizedRecursiveElementDepth As Integer = 0
        Public OptimizedExtendedTypeParsing As Boolean
        Public AutoGenerateTests As Boolean
        Public SortOperations As Boolean
        Public LogDefaultQA As String = ""
    End Class
End Namespace
