Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("WSDLScoring"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class WSDLScoring
    Inherits Global.System.Data.DataSet
    
    Private tableWSDLScores As WSDLScoresDataTable
    
    Private tableWSDLOverallScore As WSDLOverallScoreDataTable
    
    Private tableGovernanceAlerts As GovernanceAlertsDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Not (strSchema) Is Nothing) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("WSDLScores")) Is Nothing) Then
                MyBase.Tables.Add(New WSDLScoresDataTable(ds.Tables("WSDLScores")))
            End If
            If (Not (ds.Tables("WSDLOverallScore")) Is Nothing) Then
                MyBase.Tables.Add(New WSDLOverallScoreDataTable(ds.Tables("WSDLOverallScore")))
            End If
            If (Not (ds.Tables("GovernanceAlerts")) Is Nothing) Then
                MyBase.Tables.Add(New GovernanceAlertsDataTable(ds.Tables("GovernanceAlerts")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.InitClass
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property WSDLScores() As WSDLScoresDataTable
        Get
            Return Me.tableWSDLScores
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property WSDLOverallScore() As WSDLOverallScoreDataTable
        Get
            Return Me.tableWSDLOverallScore
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property GovernanceAlerts() As GovernanceAlertsDataTable
        Get
            Return Me.tableGovernanceAlerts
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As WSDLScoring = CType(MyBase.Clone,WSDLScoring)
        cln.InitVars
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("WSDLScores")) Is Nothing) Then
                MyBase.Tables.Add(New WSDLScoresDataTable(ds.Tables("WSDLScores")))
            End If
            If (Not (ds.Tables("WSDLOverallScore")) Is Nothing) Then
                MyBase.Tables.Add(New WSDLOverallScoreDataTable(ds.Tables("WSDLOverallScore")))
            End If
            If (Not (ds.Tables("GovernanceAlerts")) Is Nothing) Then
                MyBase.Tables.Add(New GovernanceAlertsDataTable(ds.Tables("GovernanceAlerts")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableWSDLScores = CType(MyBase.Tables("WSDLScores"),WSDLScoresDataTable)
        If (initTable = true) Then
            If (Not (Me.tableWSDLScores) Is Nothing) Then
                Me.tableWSDLScores.InitVars
            End If
        End If
        Me.tableWSDLOverallScore = CType(MyBase.Tables("WSDLOverallScore"),WSDLOverallScoreDataTable)
        If (initTable = true) Then
            If (Not (Me.tableWSDLOverallScore) Is Nothing) Then
                Me.tableWSDLOverallScore.InitVars
            End If
        End If
        Me.tableGovernanceAlerts = CType(MyBase.Tables("GovernanceAlerts"),GovernanceAlertsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGovernanceAlerts) Is Nothing) Then
                Me.tableGovernanceAlerts.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "WSDLScoring"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/WSDLScoring.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableWSDLScores = New WSDLScoresDataTable()
        MyBase.Tables.Add(Me.tableWSDLScores)
        Me.tableWSDLOverallScore = New WSDLOverallScoreDataTable()
        MyBase.Tables.Add(Me.tableWSDLOverallScore)
        Me.tableGovernanceAlerts = New GovernanceAlertsDataTable()
        MyBase.Tables.Add(Me.tableGovernanceAlerts)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeWSDLScores() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeWSDLOverallScore() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeGovernanceAlerts() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As WSDLScoring = New WSDLScoring()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        xs.Add(ds.GetSchemaSerializable)
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function
    
    Public Delegate Sub WSDLScoresRowChangeEventHandler(ByVal sender As Object, ByVal e As WSDLScoresRowChangeEvent)
    
    Public Delegate Sub WSDLOverallScoreRowChangeEventHandler(ByVal sender As Object, ByVal e As WSDLOverallScoreRowChangeEvent)
    
    Public Delegate Sub GovernanceAlertsRowChangeEventHandler(ByVal sender As Object, ByVal e As GovernanceAlertsRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class WSDLScoresDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnIndex As Global.System.Data.DataColumn
        
        Private columnLetterScore As Global.System.Data.DataColumn
        
        Private columnCriteriaCount As Global.System.Data.DataColumn
        
        Private columnTotalWeight As Global.System.Data.DataColumn
        
        Private columnNumberScore As Global.System.Data.DataColumn
        
        Private columnCriteriaIndex As Global.System.Data.DataColumn
        
        Private columnCriteriaPass As Global.System.Data.DataColumn
        
        Private columnCriteriaFail As Global.System.Data.DataColumn
        
        Private columnCategory As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "WSDLScores"
            Me.InitClass
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndex
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LetterScoreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLetterScore
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CriteriaCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCriteriaCount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalWeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalWeight
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NumberScoreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumberScore
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CriteriaIndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCriteriaIndex
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CriteriaPassColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCriteriaPass
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CriteriaFailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCriteriaFail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CategoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCategory
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As WSDLScoresRow
            Get
                Return CType(Me.Rows(index),WSDLScoresRow)
            End Get
        End Property
        
        Public Event WSDLScoresRowChanging As WSDLScoresRowChangeEventHandler
        
        Public Event WSDLScoresRowChanged As WSDLScoresRowChangeEventHandler
        
        Public Event WSDLScoresRowDeleting As WSDLScoresRowChangeEventHandler
        
        Public Event WSDLScoresRowDeleted As WSDLScoresRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddWSDLScoresRow(ByVal row As WSDLScoresRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddWSDLScoresRow(ByVal Index As Integer, ByVal LetterScore As String, ByVal CriteriaCount As Integer, ByVal TotalWeight As Integer, ByVal NumberScore As Integer, ByVal CriteriaIndex As Integer, ByVal CriteriaPass As Integer, ByVal CriteriaFail As Integer, ByVal Category As String) As WSDLScoresRow
            Dim rowWSDLScoresRow As WSDLScoresRow = CType(Me.NewRow,WSDLScoresRow)
            rowWSDLScoresRow.Index = Index
            rowWSDLScoresRow.LetterScore = LetterScore
            rowWSDLScoresRow.CriteriaCount = CriteriaCount
            rowWSDLScoresRow.TotalWeight = TotalWeight
            rowWSDLScoresRow.NumberScore = NumberScore
            rowWSDLScoresRow.CriteriaIndex = CriteriaIndex
            rowWSDLScoresRow.CriteriaPass = CriteriaPass
            rowWSDLScoresRow.CriteriaFail = CriteriaFail
            rowWSDLScoresRow.Category = Category
            Me.Rows.Add(rowWSDLScoresRow)
            Return rowWSDLScoresRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As WSDLScoresDataTable = CType(MyBase.Clone,WSDLScoresDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New WSDLScoresDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIndex = MyBase.Columns("Index")
            Me.columnLetterScore = MyBase.Columns("LetterScore")
            Me.columnCriteriaCount = MyBase.Columns("CriteriaCount")
            Me.columnTotalWeight = MyBase.Columns("TotalWeight")
            Me.columnNumberScore = MyBase.Columns("NumberScore")
            Me.columnCriteriaIndex = MyBase.Columns("CriteriaIndex")
            Me.columnCriteriaPass = MyBase.Columns("CriteriaPass")
            Me.columnCriteriaFail = MyBase.Columns("CriteriaFail")
            Me.columnCategory = MyBase.Columns("Category")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnIndex = New Global.System.Data.DataColumn("Index", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndex)
            Me.columnLetterScore = New Global.System.Data.DataColumn("LetterScore", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLetterScore)
            Me.columnCriteriaCount = New Global.System.Data.DataColumn("CriteriaCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCriteriaCount)
            Me.columnTotalWeight = New Global.System.Data.DataColumn("TotalWeight", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalWeight)
            Me.columnNumberScore = New Global.System.Data.DataColumn("NumberScore", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumberScore)
            Me.columnCriteriaIndex = New Global.System.Data.DataColumn("CriteriaIndex", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCriteriaIndex)
            Me.columnCriteriaPass = New Global.System.Data.DataColumn("CriteriaPass", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCriteriaPass)
            Me.columnCriteriaFail = New Global.System.Data.DataColumn("CriteriaFail", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCriteriaFail)
            Me.columnCategory = New Global.System.Data.DataColumn("Category", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCategory)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewWSDLScoresRow() As WSDLScoresRow
            Return CType(Me.NewRow,WSDLScoresRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New WSDLScoresRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(WSDLScoresRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent WSDLScoresRowChanged(Me, New WSDLScoresRowChangeEvent(CType(e.Row,WSDLScoresRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent WSDLScoresRowChanging(Me, New WSDLScoresRowChangeEvent(CType(e.Row,WSDLScoresRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent WSDLScoresRowDeleted(Me, New WSDLScoresRowChangeEvent(CType(e.Row,WSDLScoresRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent WSDLScoresRowDeleting(Me, New WSDLScoresRowChangeEvent(CType(e.Row,WSDLScoresRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveWSDLScoresRow(ByVal row As WSDLScoresRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = "http://www.tempuri.org/WSDLScoring.xsd"
            type.Attributes.Add(attribute1)
            type.Particle = sequence
            xs.Add(New WSDLScoring().GetSchemaSerializable)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class WSDLOverallScoreDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnIndex As Global.System.Data.DataColumn
        
        Private columnLetterScore As Global.System.Data.DataColumn
        
        Private columnNumberScore As Global.System.Data.DataColumn
        
        Private columnCriteriaCount As Global.System.Data.DataColumn
        
        Private columnTotalWeight As Global.System.Data.DataColumn
        
        Private columnCriteriaPass As Global.System.Data.DataColumn
        
        Private columnCriteriaFail As Global.System.Data.DataColumn
        
        Private columnRuleSetName As Global.System.Data.DataColumn
        
        Private columnWSDL As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "WSDLOverallScore"
            Me.InitClass
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndex
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LetterScoreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLetterScore
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NumberScoreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumberScore
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CriteriaCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCriteriaCount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalWeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalWeight
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CriteriaPassColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCriteriaPass
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CriteriaFailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCriteriaFail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RuleSetNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRuleSetName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WSDLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWSDL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As WSDLOverallScoreRow
            Get
                Return CType(Me.Rows(index),WSDLOverallScoreRow)
            End Get
        End Property
        
        Public Event WSDLOverallScoreRowChanging As WSDLOverallScoreRowChangeEventHandler
        
        Public Event WSDLOverallScoreRowChanged As WSDLOverallScoreRowChangeEventHandler
        
        Public Event WSDLOverallScoreRowDeleting As WSDLOverallScoreRowChangeEventHandler
        
        Public Event WSDLOverallScoreRowDeleted As WSDLOverallScoreRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddWSDLOverallScoreRow(ByVal row As WSDLOverallScoreRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddWSDLOverallScoreRow(ByVal Index As Integer, ByVal LetterScore As String, ByVal NumberScore As Integer, ByVal CriteriaCount As Integer, ByVal TotalWeight As Integer, ByVal CriteriaPass As Integer, ByVal CriteriaFail As Integer, ByVal RuleSetName As String, ByVal WSDL As String, ByVal Description As String) As WSDLOverallScoreRow
            Dim rowWSDLOverallScoreRow As WSDLOverallScoreRow = CType(Me.NewRow,WSDLOverallScoreRow)
            rowWSDLOverallScoreRow.Index = Index
            rowWSDLOverallScoreRow.LetterScore = LetterScore
            rowWSDLOverallScoreRow.NumberScore = NumberScore
            rowWSDLOverallScoreRow.CriteriaCount = CriteriaCount
            rowWSDLOverallScoreRow.TotalWeight = TotalWeight
            rowWSDLOverallScoreRow.CriteriaPass = CriteriaPass
            rowWSDLOverallScoreRow.CriteriaFail = CriteriaFail
            rowWSDLOverallScoreRow.RuleSetName = RuleSetName
            rowWSDLOverallScoreRow.WSDL = WSDL
            rowWSDLOverallScoreRow.Description = Description
            Me.Rows.Add(rowWSDLOverallScoreRow)
            Return rowWSDLOverallScoreRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As WSDLOverallScoreDataTable = CType(MyBase.Clone,WSDLOverallScoreDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New WSDLOverallScoreDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIndex = MyBase.Columns("Index")
            Me.columnLetterScore = MyBase.Columns("LetterScore")
            Me.columnNumberScore = MyBase.Columns("NumberScore")
            Me.columnCriteriaCount = MyBase.Columns("CriteriaCount")
            Me.columnTotalWeight = MyBase.Columns("TotalWeight")
            Me.columnCriteriaPass = MyBase.Columns("CriteriaPass")
            Me.columnCriteriaFail = MyBase.Columns("CriteriaFail")
            Me.columnRuleSetName = MyBase.Columns("RuleSetName")
            Me.columnWSDL = MyBase.Columns("WSDL")
            Me.columnDescription = MyBase.Columns("Description")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnIndex = New Global.System.Data.DataColumn("Index", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndex)
            Me.columnLetterScore = New Global.System.Data.DataColumn("LetterScore", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLetterScore)
            Me.columnNumberScore = New Global.System.Data.DataColumn("NumberScore", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumberScore)
            Me.columnCriteriaCount = New Global.System.Data.DataColumn("CriteriaCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCriteriaCount)
            Me.columnTotalWeight = New Global.System.Data.DataColumn("TotalWeight", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalWeight)
            Me.columnCriteriaPass = New Global.System.Data.DataColumn("CriteriaPass", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCriteriaPass)
            Me.columnCriteriaFail = New Global.System.Data.DataColumn("CriteriaFail", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCriteriaFail)
            Me.columnRuleSetName = New Global.System.Data.DataColumn("RuleSetName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRuleSetName)
            Me.columnWSDL = New Global.System.Data.DataColumn("WSDL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWSDL)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewWSDLOverallScoreRow() As WSDLOverallScoreRow
            Return CType(Me.NewRow,WSDLOverallScoreRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New WSDLOverallScoreRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(WSDLOverallScoreRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent WSDLOverallScoreRowChanged(Me, New WSDLOverallScoreRowChangeEvent(CType(e.Row,WSDLOverallScoreRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent WSDLOverallScoreRowChanging(Me, New WSDLOverallScoreRowChangeEvent(CType(e.Row,WSDLOverallScoreRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent WSDLOverallScoreRowDeleted(Me, New WSDLOverallScoreRowChangeEvent(CType(e.Row,WSDLOverallScoreRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent WSDLOverallScoreRowDeleting(Me, New WSDLOverallScoreRowChangeEvent(CType(e.Row,WSDLOverallScoreRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveWSDLOverallScoreRow(ByVal row As WSDLOverallScoreRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = "http://www.tempuri.org/WSDLScoring.xsd"
            type.Attributes.Add(attribute1)
            type.Particle = sequence
            xs.Add(New WSDLScoring().GetSchemaSerializable)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class GovernanceAlertsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnCriteriaIndex As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnContext As Global.System.Data.DataColumn
        
        Private columnCriteria As Global.System.Data.DataColumn
        
        Private columnExpression As Global.System.Data.DataColumn
        
        Private columnSeverity As Global.System.Data.DataColumn
        
        Private columnSeverityImage As Global.System.Data.DataColumn
        
        Private columnSummary As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnRemediation As Global.System.Data.DataColumn
        
        Private columnMatch As Global.System.Data.DataColumn
        
        Private columnGroup As Global.System.Data.DataColumn
        
        Private columnRoot As Global.System.Data.DataColumn
        
        Private columnSuccess As Global.System.Data.DataColumn
        
        Private columnIndex As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "GovernanceAlerts"
            Me.InitClass
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CriteriaIndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCriteriaIndex
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ContextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContext
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CriteriaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCriteria
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ExpressionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpression
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SeverityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSeverity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SeverityImageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSeverityImage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SummaryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSummary
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RemediationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemediation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MatchColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMatch
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GroupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGroup
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RootColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRoot
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SuccessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSuccess
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndex
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As GovernanceAlertsRow
            Get
                Return CType(Me.Rows(index),GovernanceAlertsRow)
            End Get
        End Property
        
        Public Event GovernanceAlertsRowChanging As GovernanceAlertsRowChangeEventHandler
        
        Public Event GovernanceAlertsRowChanged As GovernanceAlertsRowChangeEventHandler
        
        Public Event GovernanceAlertsRowDeleting As GovernanceAlertsRowChangeEventHandler
        
        Public Event GovernanceAlertsRowDeleted As GovernanceAlertsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddGovernanceAlertsRow(ByVal row As GovernanceAlertsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddGovernanceAlertsRow(ByVal CriteriaIndex As Integer, ByVal ID As String, ByVal Context As String, ByVal Criteria As String, ByVal Expression As String, ByVal Severity As String, ByVal SeverityImage() As Byte, ByVal Summary As String, ByVal Description As String, ByVal Remediation As String, ByVal Match As String, ByVal Group As String, ByVal Root As String, ByVal Success As String, ByVal Index As Integer) As GovernanceAlertsRow
            Dim rowGovernanceAlertsRow As GovernanceAlertsRow = CType(Me.NewRow,GovernanceAlertsRow)
            rowGovernanceAlertsRow.CriteriaIndex = CriteriaIndex
            rowGovernanceAlertsRow.ID = ID
            rowGovernanceAlertsRow.Context = Context
            rowGovernanceAlertsRow.Criteria = Criteria
            rowGovernanceAlertsRow.Expression = Expression
            rowGovernanceAlertsRow.Severity = Severity
            rowGovernanceAlertsRow.SeverityImage = SeverityImage
            rowGovernanceAlertsRow.Summary = Summary
            rowGovernanceAlertsRow.Description = Description
            rowGovernanceAlertsRow.Remediation = Remediation
            rowGovernanceAlertsRow.Match = Match
            rowGovernanceAlertsRow.Group = Group
            rowGovernanceAlertsRow.Root = Root
            rowGovernanceAlertsRow.Success = Success
            rowGovernanceAlertsRow.Index = Index
            Me.Rows.Add(rowGovernanceAlertsRow)
            Return rowGovernanceAlertsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As GovernanceAlertsDataTable = CType(MyBase.Clone,GovernanceAlertsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New GovernanceAlertsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnCriteriaIndex = MyBase.Columns("CriteriaIndex")
            Me.columnID = MyBase.Columns("ID")
            Me.columnContext = MyBase.Columns("Context")
            Me.columnCriteria = MyBase.Columns("Criteria")
            Me.columnExpression = MyBase.Columns("Expression")
            Me.columnSeverity = MyBase.Columns("Severity")
            Me.columnSeverityImage = MyBase.Columns("SeverityImage")
            Me.columnSummary = MyBase.Columns("Summary")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnRemediation = MyBase.Columns("Remediation")
            Me.columnMatch = MyBase.Columns("Match")
            Me.columnGroup = MyBase.Columns("Group")
            Me.columnRoot = MyBase.Columns("Root")
            Me.columnSuccess = MyBase.Columns("Success")
            Me.columnIndex = MyBase.Columns("Index")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnCriteriaIndex = New Global.System.Data.DataColumn("CriteriaIndex", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCriteriaIndex)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnContext = New Global.System.Data.DataColumn("Context", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContext)
            Me.columnCriteria = New Global.System.Data.DataColumn("Criteria", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCriteria)
            Me.columnExpression = New Global.System.Data.DataColumn("Expression", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpression)
            Me.columnSeverity = New Global.System.Data.DataColumn("Severity", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSeverity)
            Me.columnSeverityImage = New Global.System.Data.DataColumn("SeverityImage", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSeverityImage)
            Me.columnSummary = New Global.System.Data.DataColumn("Summary", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSummary)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnRemediation = New Global.System.Data.DataColumn("Remediation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemediation)
            Me.columnMatch = New Global.System.Data.DataColumn("Match", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMatch)
            Me.columnGroup = New Global.System.Data.DataColumn("Group", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGroup)
            Me.columnRoot = New Global.System.Data.DataColumn("Root", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRoot)
            Me.columnSuccess = New Global.System.Data.DataColumn("Success", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSuccess)
            Me.columnIndex = New Global.System.Data.DataColumn("Index", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndex)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewGovernanceAlertsRow() As GovernanceAlertsRow
            Return CType(Me.NewRow,GovernanceAlertsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New GovernanceAlertsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(GovernanceAlertsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent GovernanceAlertsRowChanged(Me, New GovernanceAlertsRowChangeEvent(CType(e.Row,GovernanceAlertsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent GovernanceAlertsRowChanging(Me, New GovernanceAlertsRowChangeEvent(CType(e.Row,GovernanceAlertsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent GovernanceAlertsRowDeleted(Me, New GovernanceAlertsRowChangeEvent(CType(e.Row,GovernanceAlertsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent GovernanceAlertsRowDeleting(Me, New GovernanceAlertsRowChangeEvent(CType(e.Row,GovernanceAlertsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveGovernanceAlertsRow(ByVal row As GovernanceAlertsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = "http://www.tempuri.org/WSDLScoring.xsd"
            type.Attributes.Add(attribute1)
            type.Particle = sequence
            xs.Add(New WSDLScoring().GetSchemaSerializable)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class WSDLScoresRow
        Inherits Global.System.Data.DataRow
        
        Private tableWSDLScores As WSDLScoresDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableWSDLScores = CType(Me.Table,WSDLScoresDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Index() As Integer
            Get
                Return CType(Me(Me.tableWSDLScores.IndexColumn),Integer)
            End Get
            Set
                Me(Me.tableWSDLScores.IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LetterScore() As String
            Get
                Return CType(Me(Me.tableWSDLScores.LetterScoreColumn),String)
            End Get
            Set
                Me(Me.tableWSDLScores.LetterScoreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CriteriaCount() As Integer
            Get
                Return CType(Me(Me.tableWSDLScores.CriteriaCountColumn),Integer)
            End Get
            Set
                Me(Me.tableWSDLScores.CriteriaCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalWeight() As Integer
            Get
                Return CType(Me(Me.tableWSDLScores.TotalWeightColumn),Integer)
            End Get
            Set
                Me(Me.tableWSDLScores.TotalWeightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumberScore() As Integer
            Get
                Return CType(Me(Me.tableWSDLScores.NumberScoreColumn),Integer)
            End Get
            Set
                Me(Me.tableWSDLScores.NumberScoreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CriteriaIndex() As Integer
            Get
                Return CType(Me(Me.tableWSDLScores.CriteriaIndexColumn),Integer)
            End Get
            Set
                Me(Me.tableWSDLScores.CriteriaIndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CriteriaPass() As Integer
            Get
                Return CType(Me(Me.tableWSDLScores.CriteriaPassColumn),Integer)
            End Get
            Set
                Me(Me.tableWSDLScores.CriteriaPassColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CriteriaFail() As Integer
            Get
                Return CType(Me(Me.tableWSDLScores.CriteriaFailColumn),Integer)
            End Get
            Set
                Me(Me.tableWSDLScores.CriteriaFailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Category() As String
            Get
                Return CType(Me(Me.tableWSDLScores.CategoryColumn),String)
            End Get
            Set
                Me(Me.tableWSDLScores.CategoryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIndexNull() As Boolean
            Return Me.IsNull(Me.tableWSDLScores.IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIndexNull()
            Me(Me.tableWSDLScores.IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLetterScoreNull() As Boolean
            Return Me.IsNull(Me.tableWSDLScores.LetterScoreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLetterScoreNull()
            Me(Me.tableWSDLScores.LetterScoreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCriteriaCountNull() As Boolean
            Return Me.IsNull(Me.tableWSDLScores.CriteriaCountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCriteriaCountNull()
            Me(Me.tableWSDLScores.CriteriaCountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalWeightNull() As Boolean
            Return Me.IsNull(Me.tableWSDLScores.TotalWeightColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalWeightNull()
            Me(Me.tableWSDLScores.TotalWeightColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNumberScoreNull() As Boolean
            Return Me.IsNull(Me.tableWSDLScores.NumberScoreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNumberScoreNull()
            Me(Me.tableWSDLScores.NumberScoreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCriteriaIndexNull() As Boolean
            Return Me.IsNull(Me.tableWSDLScores.CriteriaIndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCriteriaIndexNull()
            Me(Me.tableWSDLScores.CriteriaIndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCriteriaPassNull() As Boolean
            Return Me.IsNull(Me.tableWSDLScores.CriteriaPassColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCriteriaPassNull()
            Me(Me.tableWSDLScores.CriteriaPassColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCriteriaFailNull() As Boolean
            Return Me.IsNull(Me.tableWSDLScores.CriteriaFailColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCriteriaFailNull()
            Me(Me.tableWSDLScores.CriteriaFailColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCategoryNull() As Boolean
            Return Me.IsNull(Me.tableWSDLScores.CategoryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCategoryNull()
            Me(Me.tableWSDLScores.CategoryColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class WSDLOverallScoreRow
        Inherits Global.System.Data.DataRow
        
        Private tableWSDLOverallScore As WSDLOverallScoreDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableWSDLOverallScore = CType(Me.Table,WSDLOverallScoreDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Index() As Integer
            Get
                Return CType(Me(Me.tableWSDLOverallScore.IndexColumn),Integer)
            End Get
            Set
                Me(Me.tableWSDLOverallScore.IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LetterScore() As String
            Get
                Return CType(Me(Me.tableWSDLOverallScore.LetterScoreColumn),String)
            End Get
            Set
                Me(Me.tableWSDLOverallScore.LetterScoreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumberScore() As Integer
            Get
                Return CType(Me(Me.tableWSDLOverallScore.NumberScoreColumn),Integer)
            End Get
            Set
                Me(Me.tableWSDLOverallScore.NumberScoreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CriteriaCount() As Integer
            Get
                Return CType(Me(Me.tableWSDLOverallScore.CriteriaCountColumn),Integer)
            End Get
            Set
                Me(Me.tableWSDLOverallScore.CriteriaCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalWeight() As Integer
            Get
                Return CType(Me(Me.tableWSDLOverallScore.TotalWeightColumn),Integer)
            End Get
            Set
                Me(Me.tableWSDLOverallScore.TotalWeightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CriteriaPass() As Integer
            Get
                Return CType(Me(Me.tableWSDLOverallScore.CriteriaPassColumn),Integer)
            End Get
            Set
                Me(Me.tableWSDLOverallScore.CriteriaPassColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CriteriaFail() As Integer
            Get
                Return CType(Me(Me.tableWSDLOverallScore.CriteriaFailColumn),Integer)
            End Get
            Set
                Me(Me.tableWSDLOverallScore.CriteriaFailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RuleSetName() As String
            Get
                Return CType(Me(Me.tableWSDLOverallScore.RuleSetNameColumn),String)
            End Get
            Set
                Me(Me.tableWSDLOverallScore.RuleSetNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WSDL() As String
            Get
                Return CType(Me(Me.tableWSDLOverallScore.WSDLColumn),String)
            End Get
            Set
                Me(Me.tableWSDLOverallScore.WSDLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Description() As String
            Get
                Return CType(Me(Me.tableWSDLOverallScore.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableWSDLOverallScore.DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIndexNull() As Boolean
            Return Me.IsNull(Me.tableWSDLOverallScore.IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIndexNull()
            Me(Me.tableWSDLOverallScore.IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLetterScoreNull() As Boolean
            Return Me.IsNull(Me.tableWSDLOverallScore.LetterScoreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLetterScoreNull()
            Me(Me.tableWSDLOverallScore.LetterScoreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNumberScoreNull() As Boolean
            Return Me.IsNull(Me.tableWSDLOverallScore.NumberScoreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNumberScoreNull()
            Me(Me.tableWSDLOverallScore.NumberScoreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCriteriaCountNull() As Boolean
            Return Me.IsNull(Me.tableWSDLOverallScore.CriteriaCountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCriteriaCountNull()
            Me(Me.tableWSDLOverallScore.CriteriaCountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalWeightNull() As Boolean
            Return Me.IsNull(Me.tableWSDLOverallScore.TotalWeightColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalWeightNull()
            Me(Me.tableWSDLOverallScore.TotalWeightColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCriteriaPassNull() As Boolean
            Return Me.IsNull(Me.tableWSDLOverallScore.CriteriaPassColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCriteriaPassNull()
            Me(Me.tableWSDLOverallScore.CriteriaPassColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCriteriaFailNull() As Boolean
            Return Me.IsNull(Me.tableWSDLOverallScore.CriteriaFailColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCriteriaFailNull()
            Me(Me.tableWSDLOverallScore.CriteriaFailColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRuleSetNameNull() As Boolean
            Return Me.IsNull(Me.tableWSDLOverallScore.RuleSetNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRuleSetNameNull()
            Me(Me.tableWSDLOverallScore.RuleSetNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWSDLNull() As Boolean
            Return Me.IsNull(Me.tableWSDLOverallScore.WSDLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWSDLNull()
            Me(Me.tableWSDLOverallScore.WSDLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableWSDLOverallScore.DescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriptionNull()
            Me(Me.tableWSDLOverallScore.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class GovernanceAlertsRow
        Inherits Global.System.Data.DataRow
        
        Private tableGovernanceAlerts As GovernanceAlertsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGovernanceAlerts = CType(Me.Table,GovernanceAlertsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CriteriaIndex() As Integer
            Get
                Return CType(Me(Me.tableGovernanceAlerts.CriteriaIndexColumn),Integer)
            End Get
            Set
                Me(Me.tableGovernanceAlerts.CriteriaIndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As String
            Get
                Return CType(Me(Me.tableGovernanceAlerts.IDColumn),String)
            End Get
            Set
                Me(Me.tableGovernanceAlerts.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Context() As String
            Get
                Return CType(Me(Me.tableGovernanceAlerts.ContextColumn),String)
            End Get
            Set
                Me(Me.tableGovernanceAlerts.ContextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Criteria() As String
            Get
                Return CType(Me(Me.tableGovernanceAlerts.CriteriaColumn),String)
            End Get
            Set
                Me(Me.tableGovernanceAlerts.CriteriaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Expression() As String
            Get
                Return CType(Me(Me.tableGovernanceAlerts.ExpressionColumn),String)
            End Get
            Set
                Me(Me.tableGovernanceAlerts.ExpressionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Severity() As String
            Get
                Return CType(Me(Me.tableGovernanceAlerts.SeverityColumn),String)
            End Get
            Set
                Me(Me.tableGovernanceAlerts.SeverityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SeverityImage() As Byte()
            Get
                Return CType(Me(Me.tableGovernanceAlerts.SeverityImageColumn),Byte())
            End Get
            Set
                Me(Me.tableGovernanceAlerts.SeverityImageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Summary() As String
            Get
                Return CType(Me(Me.tableGovernanceAlerts.SummaryColumn),String)
            End Get
            Set
                Me(Me.tableGovernanceAlerts.SummaryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Description() As String
            Get
                Return CType(Me(Me.tableGovernanceAlerts.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableGovernanceAlerts.DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Remediation() As String
            Get
                Return CType(Me(Me.tableGovernanceAlerts.RemediationColumn),String)
            End Get
            Set
                Me(Me.tableGovernanceAlerts.RemediationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Match() As String
            Get
                Return CType(Me(Me.tableGovernanceAlerts.MatchColumn),String)
            End Get
            Set
                Me(Me.tableGovernanceAlerts.MatchColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Group() As String
            Get
                Return CType(Me(Me.tableGovernanceAlerts.GroupColumn),String)
            End Get
            Set
                Me(Me.tableGovernanceAlerts.GroupColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Root() As String
            Get
                Return CType(Me(Me.tableGovernanceAlerts.RootColumn),String)
            End Get
            Set
                Me(Me.tableGovernanceAlerts.RootColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Success() As String
            Get
                Return CType(Me(Me.tableGovernanceAlerts.SuccessColumn),String)
            End Get
            Set
                Me(Me.tableGovernanceAlerts.SuccessColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Index() As Integer
            Get
                Return CType(Me(Me.tableGovernanceAlerts.IndexColumn),Integer)
            End Get
            Set
                Me(Me.tableGovernanceAlerts.IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCriteriaIndexNull() As Boolean
            Return Me.IsNull(Me.tableGovernanceAlerts.CriteriaIndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCriteriaIndexNull()
            Me(Me.tableGovernanceAlerts.CriteriaIndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDNull() As Boolean
            Return Me.IsNull(Me.tableGovernanceAlerts.IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDNull()
            Me(Me.tableGovernanceAlerts.IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsContextNull() As Boolean
            Return Me.IsNull(Me.tableGovernanceAlerts.ContextColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetContextNull()
            Me(Me.tableGovernanceAlerts.ContextColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCriteriaNull() As Boolean
            Return Me.IsNull(Me.tableGovernanceAlerts.CriteriaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCriteriaNull()
            Me(Me.tableGovernanceAlerts.CriteriaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExpressionNull() As Boolean
            Return Me.IsNull(Me.tableGovernanceAlerts.ExpressionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExpressionNull()
            Me(Me.tableGovernanceAlerts.ExpressionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSeverityNull() As Boolean
            Return Me.IsNull(Me.tableGovernanceAlerts.SeverityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSeverityNull()
            Me(Me.tableGovernanceAlerts.SeverityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSeverityImageNull() As Boolean
            Return Me.IsNull(Me.tableGovernanceAlerts.SeverityImageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSeverityImageNull()
            Me(Me.tableGovernanceAlerts.SeverityImageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSummaryNull() As Boolean
            Return Me.IsNull(Me.tableGovernanceAlerts.SummaryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSummaryNull()
            Me(Me.tableGovernanceAlerts.SummaryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableGovernanceAlerts.DescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriptionNull()
            Me(Me.tableGovernanceAlerts.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRemediationNull() As Boolean
            Return Me.IsNull(Me.tableGovernanceAlerts.RemediationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRemediationNull()
            Me(Me.tableGovernanceAlerts.RemediationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMatchNull() As Boolean
            Return Me.IsNull(Me.tableGovernanceAlerts.MatchColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMatchNull()
            Me(Me.tableGovernanceAlerts.MatchColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGroupNull() As Boolean
            Return Me.IsNull(Me.tableGovernanceAlerts.GroupColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGroupNull()
            Me(Me.tableGovernanceAlerts.GroupColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRootNull() As Boolean
            Return Me.IsNull(Me.tableGovernanceAlerts.RootColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRootNull()
            Me(Me.tableGovernanceAlerts.RootColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSuccessNull() As Boolean
            Return Me.IsNull(Me.tableGovernanceAlerts.SuccessColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSuccessNull()
            Me(Me.tableGovernanceAlerts.SuccessColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIndexNull() As Boolean
            Return Me.IsNull(Me.tableGovernanceAlerts.IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIndexNull()
            Me(Me.tableGovernanceAlerts.IndexColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class WSDLScoresRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As WSDLScoresRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As WSDLScoresRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As WSDLScoresRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class WSDLOverallScoreRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As WSDLOverallScoreRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As WSDLOverallScoreRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As WSDLOverallScoreRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class GovernanceAlertsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As GovernanceAlertsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As GovernanceAlertsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As GovernanceAlertsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
