'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsRanges"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class dsRanges
    
    Inherits Global.System.Data.DataSet
    
    Private tableRangesGraficoIsolinhas As RangesGraficoIsolinhasDataTable
    
    Private tableCalc_Aux As Calc_AuxDataTable
    
    Private tableCoord_Final As Coord_FinalDataTable
    
    Private tableMarcador As MarcadorDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("RangesGraficoIsolinhas")) Is Nothing) Then
                MyBase.Tables.Add(New RangesGraficoIsolinhasDataTable(ds.Tables("RangesGraficoIsolinhas")))
            End If
            If (Not (ds.Tables("Calc_Aux")) Is Nothing) Then
                MyBase.Tables.Add(New Calc_AuxDataTable(ds.Tables("Calc_Aux")))
            End If
            If (Not (ds.Tables("Coord_Final")) Is Nothing) Then
                MyBase.Tables.Add(New Coord_FinalDataTable(ds.Tables("Coord_Final")))
            End If
            If (Not (ds.Tables("Marcador")) Is Nothing) Then
                MyBase.Tables.Add(New MarcadorDataTable(ds.Tables("Marcador")))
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
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property RangesGraficoIsolinhas() As RangesGraficoIsolinhasDataTable
        Get
            Return Me.tableRangesGraficoIsolinhas
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Calc_Aux() As Calc_AuxDataTable
        Get
            Return Me.tableCalc_Aux
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Coord_Final() As Coord_FinalDataTable
        Get
            Return Me.tableCoord_Final
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Marcador() As MarcadorDataTable
        Get
            Return Me.tableMarcador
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
        Dim cln As dsRanges = CType(MyBase.Clone,dsRanges)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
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
            If (Not (ds.Tables("RangesGraficoIsolinhas")) Is Nothing) Then
                MyBase.Tables.Add(New RangesGraficoIsolinhasDataTable(ds.Tables("RangesGraficoIsolinhas")))
            End If
            If (Not (ds.Tables("Calc_Aux")) Is Nothing) Then
                MyBase.Tables.Add(New Calc_AuxDataTable(ds.Tables("Calc_Aux")))
            End If
            If (Not (ds.Tables("Coord_Final")) Is Nothing) Then
                MyBase.Tables.Add(New Coord_FinalDataTable(ds.Tables("Coord_Final")))
            End If
            If (Not (ds.Tables("Marcador")) Is Nothing) Then
                MyBase.Tables.Add(New MarcadorDataTable(ds.Tables("Marcador")))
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
        Me.tableRangesGraficoIsolinhas = CType(MyBase.Tables("RangesGraficoIsolinhas"),RangesGraficoIsolinhasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRangesGraficoIsolinhas) Is Nothing) Then
                Me.tableRangesGraficoIsolinhas.InitVars
            End If
        End If
        Me.tableCalc_Aux = CType(MyBase.Tables("Calc_Aux"),Calc_AuxDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCalc_Aux) Is Nothing) Then
                Me.tableCalc_Aux.InitVars
            End If
        End If
        Me.tableCoord_Final = CType(MyBase.Tables("Coord_Final"),Coord_FinalDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCoord_Final) Is Nothing) Then
                Me.tableCoord_Final.InitVars
            End If
        End If
        Me.tableMarcador = CType(MyBase.Tables("Marcador"),MarcadorDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMarcador) Is Nothing) Then
                Me.tableMarcador.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsRanges"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsRanges.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableRangesGraficoIsolinhas = New RangesGraficoIsolinhasDataTable()
        MyBase.Tables.Add(Me.tableRangesGraficoIsolinhas)
        Me.tableCalc_Aux = New Calc_AuxDataTable()
        MyBase.Tables.Add(Me.tableCalc_Aux)
        Me.tableCoord_Final = New Coord_FinalDataTable()
        MyBase.Tables.Add(Me.tableCoord_Final)
        Me.tableMarcador = New MarcadorDataTable()
        MyBase.Tables.Add(Me.tableMarcador)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeRangesGraficoIsolinhas() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCalc_Aux() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCoord_Final() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeMarcador() As Boolean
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
        Dim ds As dsRanges = New dsRanges()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    Public Delegate Sub RangesGraficoIsolinhasRowChangeEventHandler(ByVal sender As Object, ByVal e As RangesGraficoIsolinhasRowChangeEvent)
    
    Public Delegate Sub Calc_AuxRowChangeEventHandler(ByVal sender As Object, ByVal e As Calc_AuxRowChangeEvent)
    
    Public Delegate Sub Coord_FinalRowChangeEventHandler(ByVal sender As Object, ByVal e As Coord_FinalRowChangeEvent)
    
    Public Delegate Sub MarcadorRowChangeEventHandler(ByVal sender As Object, ByVal e As MarcadorRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class RangesGraficoIsolinhasDataTable
        
        Inherits Global.System.Data.DataTable
        
        Implements Global.System.Collections.IEnumerable
        
        Private columnRange As Global.System.Data.DataColumn
        
        Private columnMin As Global.System.Data.DataColumn
        
        Private columnMax As Global.System.Data.DataColumn
        
        Private columnCor As Global.System.Data.DataColumn
        
        Private columnHabilitado As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            MyBase.TableName = "RangesGraficoIsolinhas"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            MyBase.TableName = table.TableName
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
        Public ReadOnly Property RangeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRange
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HabilitadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHabilitado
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As RangesGraficoIsolinhasRow
            Get
                Return CType(Me.Rows(index),RangesGraficoIsolinhasRow)
            End Get
        End Property
        
        Public Event RangesGraficoIsolinhasRowChanging As RangesGraficoIsolinhasRowChangeEventHandler
        
        Public Event RangesGraficoIsolinhasRowChanged As RangesGraficoIsolinhasRowChangeEventHandler
        
        Public Event RangesGraficoIsolinhasRowDeleting As RangesGraficoIsolinhasRowChangeEventHandler
        
        Public Event RangesGraficoIsolinhasRowDeleted As RangesGraficoIsolinhasRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddRangesGraficoIsolinhasRow(ByVal row As RangesGraficoIsolinhasRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddRangesGraficoIsolinhasRow(ByVal Range As Decimal, ByVal Min As Double, ByVal Max As Double, ByVal Cor As String, ByVal Habilitado As Boolean) As RangesGraficoIsolinhasRow
            Dim rowRangesGraficoIsolinhasRow As RangesGraficoIsolinhasRow = CType(Me.NewRow,RangesGraficoIsolinhasRow)
            Dim columnValuesArray() As Object = New Object() {Range, Min, Max, Cor, Habilitado}
            rowRangesGraficoIsolinhasRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowRangesGraficoIsolinhasRow)
            Return rowRangesGraficoIsolinhasRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As RangesGraficoIsolinhasDataTable = CType(MyBase.Clone,RangesGraficoIsolinhasDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New RangesGraficoIsolinhasDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnRange = MyBase.Columns("Range")
            Me.columnMin = MyBase.Columns("Min")
            Me.columnMax = MyBase.Columns("Max")
            Me.columnCor = MyBase.Columns("Cor")
            Me.columnHabilitado = MyBase.Columns("Habilitado")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnRange = New Global.System.Data.DataColumn("Range", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRange)
            Me.columnMin = New Global.System.Data.DataColumn("Min", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMin)
            Me.columnMax = New Global.System.Data.DataColumn("Max", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMax)
            Me.columnCor = New Global.System.Data.DataColumn("Cor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCor)
            Me.columnHabilitado = New Global.System.Data.DataColumn("Habilitado", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHabilitado)
            Me.columnCor.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewRangesGraficoIsolinhasRow() As RangesGraficoIsolinhasRow
            Return CType(Me.NewRow,RangesGraficoIsolinhasRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New RangesGraficoIsolinhasRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(RangesGraficoIsolinhasRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent RangesGraficoIsolinhasRowChanged(Me, New RangesGraficoIsolinhasRowChangeEvent(CType(e.Row,RangesGraficoIsolinhasRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent RangesGraficoIsolinhasRowChanging(Me, New RangesGraficoIsolinhasRowChangeEvent(CType(e.Row,RangesGraficoIsolinhasRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent RangesGraficoIsolinhasRowDeleted(Me, New RangesGraficoIsolinhasRowChangeEvent(CType(e.Row,RangesGraficoIsolinhasRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent RangesGraficoIsolinhasRowDeleting(Me, New RangesGraficoIsolinhasRowChangeEvent(CType(e.Row,RangesGraficoIsolinhasRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRangesGraficoIsolinhasRow(ByVal row As RangesGraficoIsolinhasRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsRanges = New dsRanges()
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
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "RangesGraficoIsolinhasDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Calc_AuxDataTable
        
        Inherits Global.System.Data.DataTable
        
        Implements Global.System.Collections.IEnumerable
        
        Private columnIndex As Global.System.Data.DataColumn
        
        Private columnLongitude_Num As Global.System.Data.DataColumn
        
        Private columnLatitude_Num As Global.System.Data.DataColumn
        
        Private columnX_Orig As Global.System.Data.DataColumn
        
        Private columnY_Orig As Global.System.Data.DataColumn
        
        Private columnIC_Orig As Global.System.Data.DataColumn
        
        Private columnD As Global.System.Data.DataColumn
        
        Private columnUTM_Easting As Global.System.Data.DataColumn
        
        Private columnUTM_Northing As Global.System.Data.DataColumn
        
        Private columnIndex1 As Global.System.Data.DataColumn
        
        Private columnUTM_Easting1 As Global.System.Data.DataColumn
        
        Private columnUTM_Northing1 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            MyBase.TableName = "Calc_Aux"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            MyBase.TableName = table.TableName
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
        Public ReadOnly Property Longitude_NumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLongitude_Num
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Latitude_NumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLatitude_Num
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property X_OrigColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnX_Orig
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_OrigColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_Orig
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IC_OrigColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIC_Orig
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UTM_EastingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUTM_Easting
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UTM_NorthingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUTM_Northing
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Index1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndex1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UTM_Easting1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUTM_Easting1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UTM_Northing1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUTM_Northing1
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Calc_AuxRow
            Get
                Return CType(Me.Rows(index),Calc_AuxRow)
            End Get
        End Property
        
        Public Event Calc_AuxRowChanging As Calc_AuxRowChangeEventHandler
        
        Public Event Calc_AuxRowChanged As Calc_AuxRowChangeEventHandler
        
        Public Event Calc_AuxRowDeleting As Calc_AuxRowChangeEventHandler
        
        Public Event Calc_AuxRowDeleted As Calc_AuxRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCalc_AuxRow(ByVal row As Calc_AuxRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCalc_AuxRow(ByVal Index As Integer, ByVal Longitude_Num As Double, ByVal Latitude_Num As Double, ByVal X_Orig As Double, ByVal Y_Orig As Double, ByVal IC_Orig As Double, ByVal D As Double, ByVal UTM_Easting As String, ByVal UTM_Northing As String, ByVal Index1 As Short, ByVal UTM_Easting1 As Double, ByVal UTM_Northing1 As Double) As Calc_AuxRow
            Dim rowCalc_AuxRow As Calc_AuxRow = CType(Me.NewRow,Calc_AuxRow)
            Dim columnValuesArray() As Object = New Object() {Index, Longitude_Num, Latitude_Num, X_Orig, Y_Orig, IC_Orig, D, UTM_Easting, UTM_Northing, Index1, UTM_Easting1, UTM_Northing1}
            rowCalc_AuxRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCalc_AuxRow)
            Return rowCalc_AuxRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Calc_AuxDataTable = CType(MyBase.Clone,Calc_AuxDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Calc_AuxDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIndex = MyBase.Columns("Index")
            Me.columnLongitude_Num = MyBase.Columns("Longitude_Num")
            Me.columnLatitude_Num = MyBase.Columns("Latitude_Num")
            Me.columnX_Orig = MyBase.Columns("X_Orig")
            Me.columnY_Orig = MyBase.Columns("Y_Orig")
            Me.columnIC_Orig = MyBase.Columns("IC_Orig")
            Me.columnD = MyBase.Columns("D")
            Me.columnUTM_Easting = MyBase.Columns("UTM_Easting")
            Me.columnUTM_Northing = MyBase.Columns("UTM_Northing")
            Me.columnIndex1 = MyBase.Columns("Index1")
            Me.columnUTM_Easting1 = MyBase.Columns("UTM_Easting1")
            Me.columnUTM_Northing1 = MyBase.Columns("UTM_Northing1")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnIndex = New Global.System.Data.DataColumn("Index", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndex)
            Me.columnLongitude_Num = New Global.System.Data.DataColumn("Longitude_Num", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLongitude_Num)
            Me.columnLatitude_Num = New Global.System.Data.DataColumn("Latitude_Num", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLatitude_Num)
            Me.columnX_Orig = New Global.System.Data.DataColumn("X_Orig", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnX_Orig)
            Me.columnY_Orig = New Global.System.Data.DataColumn("Y_Orig", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_Orig)
            Me.columnIC_Orig = New Global.System.Data.DataColumn("IC_Orig", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIC_Orig)
            Me.columnD = New Global.System.Data.DataColumn("D", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD)
            Me.columnUTM_Easting = New Global.System.Data.DataColumn("UTM_Easting", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUTM_Easting)
            Me.columnUTM_Northing = New Global.System.Data.DataColumn("UTM_Northing", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUTM_Northing)
            Me.columnIndex1 = New Global.System.Data.DataColumn("Index1", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndex1)
            Me.columnUTM_Easting1 = New Global.System.Data.DataColumn("UTM_Easting1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUTM_Easting1)
            Me.columnUTM_Northing1 = New Global.System.Data.DataColumn("UTM_Northing1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUTM_Northing1)
            Me.columnIndex1.Caption = "Index"
            Me.columnUTM_Easting1.Caption = "UTM_Easting"
            Me.columnUTM_Northing1.Caption = "UTM_Northing"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewCalc_AuxRow() As Calc_AuxRow
            Return CType(Me.NewRow,Calc_AuxRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Calc_AuxRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Calc_AuxRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Calc_AuxRowChanged(Me, New Calc_AuxRowChangeEvent(CType(e.Row,Calc_AuxRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Calc_AuxRowChanging(Me, New Calc_AuxRowChangeEvent(CType(e.Row,Calc_AuxRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent Calc_AuxRowDeleted(Me, New Calc_AuxRowChangeEvent(CType(e.Row,Calc_AuxRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent Calc_AuxRowDeleting(Me, New Calc_AuxRowChangeEvent(CType(e.Row,Calc_AuxRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCalc_AuxRow(ByVal row As Calc_AuxRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsRanges = New dsRanges()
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
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "Calc_AuxDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Coord_FinalDataTable
        
        Inherits Global.System.Data.DataTable
        
        Implements Global.System.Collections.IEnumerable
        
        Private columnIndex As Global.System.Data.DataColumn
        
        Private columnLongitude_Num As Global.System.Data.DataColumn
        
        Private columnLatitude_Num As Global.System.Data.DataColumn
        
        Private columnIC As Global.System.Data.DataColumn
        
        Private columnOriginal As Global.System.Data.DataColumn
        
        Private columnPosX As Global.System.Data.DataColumn
        
        Private columnPosY As Global.System.Data.DataColumn
        
        Private columnIndex1 As Global.System.Data.DataColumn
        
        Private columnXm As Global.System.Data.DataColumn
        
        Private columnYm As Global.System.Data.DataColumn
        
        Private columnPosX1 As Global.System.Data.DataColumn
        
        Private columnPosY1 As Global.System.Data.DataColumn
        
        Private columnUTM_Easting As Global.System.Data.DataColumn
        
        Private columnUTM_Northing As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            MyBase.TableName = "Coord_Final"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            MyBase.TableName = table.TableName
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
        Public ReadOnly Property Longitude_NumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLongitude_Num
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Latitude_NumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLatitude_Num
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ICColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OriginalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOriginal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PosXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPosX
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PosYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPosY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Index1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndex1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property XmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnXm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property YmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PosX1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPosX1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PosY1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPosY1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UTM_EastingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUTM_Easting
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UTM_NorthingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUTM_Northing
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Coord_FinalRow
            Get
                Return CType(Me.Rows(index),Coord_FinalRow)
            End Get
        End Property
        
        Public Event Coord_FinalRowChanging As Coord_FinalRowChangeEventHandler
        
        Public Event Coord_FinalRowChanged As Coord_FinalRowChangeEventHandler
        
        Public Event Coord_FinalRowDeleting As Coord_FinalRowChangeEventHandler
        
        Public Event Coord_FinalRowDeleted As Coord_FinalRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCoord_FinalRow(ByVal row As Coord_FinalRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCoord_FinalRow(ByVal Index As Integer, ByVal Longitude_Num As Double, ByVal Latitude_Num As Double, ByVal IC As Double, ByVal Original As Boolean, ByVal PosX As Integer, ByVal PosY As Integer, ByVal Index1 As Short, ByVal Xm As Double, ByVal Ym As Double, ByVal PosX1 As Short, ByVal PosY1 As Short, ByVal UTM_Easting As String, ByVal UTM_Northing As String) As Coord_FinalRow
            Dim rowCoord_FinalRow As Coord_FinalRow = CType(Me.NewRow,Coord_FinalRow)
            Dim columnValuesArray() As Object = New Object() {Index, Longitude_Num, Latitude_Num, IC, Original, PosX, PosY, Index1, Xm, Ym, PosX1, PosY1, UTM_Easting, UTM_Northing}
            rowCoord_FinalRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCoord_FinalRow)
            Return rowCoord_FinalRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Coord_FinalDataTable = CType(MyBase.Clone,Coord_FinalDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Coord_FinalDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIndex = MyBase.Columns("Index")
            Me.columnLongitude_Num = MyBase.Columns("Longitude_Num")
            Me.columnLatitude_Num = MyBase.Columns("Latitude_Num")
            Me.columnIC = MyBase.Columns("IC")
            Me.columnOriginal = MyBase.Columns("Original")
            Me.columnPosX = MyBase.Columns("PosX")
            Me.columnPosY = MyBase.Columns("PosY")
            Me.columnIndex1 = MyBase.Columns("Index1")
            Me.columnXm = MyBase.Columns("Xm")
            Me.columnYm = MyBase.Columns("Ym")
            Me.columnPosX1 = MyBase.Columns("PosX1")
            Me.columnPosY1 = MyBase.Columns("PosY1")
            Me.columnUTM_Easting = MyBase.Columns("UTM_Easting")
            Me.columnUTM_Northing = MyBase.Columns("UTM_Northing")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnIndex = New Global.System.Data.DataColumn("Index", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndex)
            Me.columnLongitude_Num = New Global.System.Data.DataColumn("Longitude_Num", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLongitude_Num)
            Me.columnLatitude_Num = New Global.System.Data.DataColumn("Latitude_Num", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLatitude_Num)
            Me.columnIC = New Global.System.Data.DataColumn("IC", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIC)
            Me.columnOriginal = New Global.System.Data.DataColumn("Original", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOriginal)
            Me.columnPosX = New Global.System.Data.DataColumn("PosX", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPosX)
            Me.columnPosY = New Global.System.Data.DataColumn("PosY", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPosY)
            Me.columnIndex1 = New Global.System.Data.DataColumn("Index1", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndex1)
            Me.columnXm = New Global.System.Data.DataColumn("Xm", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXm)
            Me.columnYm = New Global.System.Data.DataColumn("Ym", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYm)
            Me.columnPosX1 = New Global.System.Data.DataColumn("PosX1", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPosX1)
            Me.columnPosY1 = New Global.System.Data.DataColumn("PosY1", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPosY1)
            Me.columnUTM_Easting = New Global.System.Data.DataColumn("UTM_Easting", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUTM_Easting)
            Me.columnUTM_Northing = New Global.System.Data.DataColumn("UTM_Northing", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUTM_Northing)
            Me.columnIndex1.Caption = "Index"
            Me.columnPosX1.Caption = "PosX"
            Me.columnPosY1.Caption = "PosY"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewCoord_FinalRow() As Coord_FinalRow
            Return CType(Me.NewRow,Coord_FinalRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Coord_FinalRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Coord_FinalRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Coord_FinalRowChanged(Me, New Coord_FinalRowChangeEvent(CType(e.Row,Coord_FinalRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Coord_FinalRowChanging(Me, New Coord_FinalRowChangeEvent(CType(e.Row,Coord_FinalRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent Coord_FinalRowDeleted(Me, New Coord_FinalRowChangeEvent(CType(e.Row,Coord_FinalRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent Coord_FinalRowDeleting(Me, New Coord_FinalRowChangeEvent(CType(e.Row,Coord_FinalRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCoord_FinalRow(ByVal row As Coord_FinalRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsRanges = New dsRanges()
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
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "Coord_FinalDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class MarcadorDataTable
        
        Inherits Global.System.Data.DataTable
        
        Implements Global.System.Collections.IEnumerable
        
        Private columnMarcador As Global.System.Data.DataColumn
        
        Private columnLat_Grau As Global.System.Data.DataColumn
        
        Private columnLat_Min As Global.System.Data.DataColumn
        
        Private columnLat_Seg As Global.System.Data.DataColumn
        
        Private columnLat_DM As Global.System.Data.DataColumn
        
        Private columnLat_DMS As Global.System.Data.DataColumn
        
        Private columnLong_Grau As Global.System.Data.DataColumn
        
        Private columnLong_Min As Global.System.Data.DataColumn
        
        Private columnLong_Seg As Global.System.Data.DataColumn
        
        Private columnLong_DM As Global.System.Data.DataColumn
        
        Private columnLong_DMS As Global.System.Data.DataColumn
        
        Private columnTipoMarcador As Global.System.Data.DataColumn
        
        Private columnCor As Global.System.Data.DataColumn
        
        Private columnTexto As Global.System.Data.DataColumn
        
        Private columnHabilitado As Global.System.Data.DataColumn
        
        Private columnLong_Dir As Global.System.Data.DataColumn
        
        Private columnLat_Dir As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            MyBase.TableName = "Marcador"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            MyBase.TableName = table.TableName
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
        Public ReadOnly Property MarcadorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMarcador
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Lat_GrauColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLat_Grau
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Lat_MinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLat_Min
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Lat_SegColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLat_Seg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Lat_DMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLat_DM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Lat_DMSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLat_DMS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Long_GrauColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLong_Grau
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Long_MinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLong_Min
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Long_SegColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLong_Seg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Long_DMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLong_DM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Long_DMSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLong_DMS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TipoMarcadorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoMarcador
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TextoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTexto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HabilitadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHabilitado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Long_DirColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLong_Dir
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Lat_DirColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLat_Dir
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As MarcadorRow
            Get
                Return CType(Me.Rows(index),MarcadorRow)
            End Get
        End Property
        
        Public Event MarcadorRowChanging As MarcadorRowChangeEventHandler
        
        Public Event MarcadorRowChanged As MarcadorRowChangeEventHandler
        
        Public Event MarcadorRowDeleting As MarcadorRowChangeEventHandler
        
        Public Event MarcadorRowDeleted As MarcadorRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddMarcadorRow(ByVal row As MarcadorRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddMarcadorRow(ByVal Marcador As Integer, ByVal Lat_Grau As Integer, ByVal Lat_Min As Integer, ByVal Lat_Seg As Double, ByVal Lat_DM As Double, ByVal Lat_DMS As String, ByVal Long_Grau As Integer, ByVal Long_Min As Integer, ByVal Long_Seg As Double, ByVal Long_DM As Double, ByVal Long_DMS As String, ByVal TipoMarcador As Integer, ByVal Cor As String, ByVal Texto As String, ByVal Habilitado As Boolean, ByVal Long_Dir As String, ByVal Lat_Dir As String) As MarcadorRow
            Dim rowMarcadorRow As MarcadorRow = CType(Me.NewRow,MarcadorRow)
            Dim columnValuesArray() As Object = New Object() {Marcador, Lat_Grau, Lat_Min, Lat_Seg, Lat_DM, Lat_DMS, Long_Grau, Long_Min, Long_Seg, Long_DM, Long_DMS, TipoMarcador, Cor, Texto, Habilitado, Long_Dir, Lat_Dir}
            rowMarcadorRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowMarcadorRow)
            Return rowMarcadorRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByMarcador(ByVal Marcador As Integer) As MarcadorRow
            Return CType(Me.Rows.Find(New Object() {Marcador}),MarcadorRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MarcadorDataTable = CType(MyBase.Clone,MarcadorDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MarcadorDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnMarcador = MyBase.Columns("Marcador")
            Me.columnLat_Grau = MyBase.Columns("Lat_Grau")
            Me.columnLat_Min = MyBase.Columns("Lat_Min")
            Me.columnLat_Seg = MyBase.Columns("Lat_Seg")
            Me.columnLat_DM = MyBase.Columns("Lat_DM")
            Me.columnLat_DMS = MyBase.Columns("Lat_DMS")
            Me.columnLong_Grau = MyBase.Columns("Long_Grau")
            Me.columnLong_Min = MyBase.Columns("Long_Min")
            Me.columnLong_Seg = MyBase.Columns("Long_Seg")
            Me.columnLong_DM = MyBase.Columns("Long_DM")
            Me.columnLong_DMS = MyBase.Columns("Long_DMS")
            Me.columnTipoMarcador = MyBase.Columns("TipoMarcador")
            Me.columnCor = MyBase.Columns("Cor")
            Me.columnTexto = MyBase.Columns("Texto")
            Me.columnHabilitado = MyBase.Columns("Habilitado")
            Me.columnLong_Dir = MyBase.Columns("Long_Dir")
            Me.columnLat_Dir = MyBase.Columns("Lat_Dir")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnMarcador = New Global.System.Data.DataColumn("Marcador", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMarcador)
            Me.columnLat_Grau = New Global.System.Data.DataColumn("Lat_Grau", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLat_Grau)
            Me.columnLat_Min = New Global.System.Data.DataColumn("Lat_Min", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLat_Min)
            Me.columnLat_Seg = New Global.System.Data.DataColumn("Lat_Seg", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLat_Seg)
            Me.columnLat_DM = New Global.System.Data.DataColumn("Lat_DM", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLat_DM)
            Me.columnLat_DMS = New Global.System.Data.DataColumn("Lat_DMS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLat_DMS)
            Me.columnLong_Grau = New Global.System.Data.DataColumn("Long_Grau", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLong_Grau)
            Me.columnLong_Min = New Global.System.Data.DataColumn("Long_Min", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLong_Min)
            Me.columnLong_Seg = New Global.System.Data.DataColumn("Long_Seg", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLong_Seg)
            Me.columnLong_DM = New Global.System.Data.DataColumn("Long_DM", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLong_DM)
            Me.columnLong_DMS = New Global.System.Data.DataColumn("Long_DMS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLong_DMS)
            Me.columnTipoMarcador = New Global.System.Data.DataColumn("TipoMarcador", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoMarcador)
            Me.columnCor = New Global.System.Data.DataColumn("Cor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCor)
            Me.columnTexto = New Global.System.Data.DataColumn("Texto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTexto)
            Me.columnHabilitado = New Global.System.Data.DataColumn("Habilitado", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHabilitado)
            Me.columnLong_Dir = New Global.System.Data.DataColumn("Long_Dir", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLong_Dir)
            Me.columnLat_Dir = New Global.System.Data.DataColumn("Lat_Dir", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLat_Dir)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnMarcador}, true))
            Me.columnMarcador.AllowDBNull = false
            Me.columnMarcador.Unique = true
            Me.columnLat_DMS.MaxLength = 50
            Me.columnLong_DMS.MaxLength = 50
            Me.columnCor.MaxLength = 50
            Me.columnTexto.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewMarcadorRow() As MarcadorRow
            Return CType(Me.NewRow,MarcadorRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MarcadorRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MarcadorRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent MarcadorRowChanged(Me, New MarcadorRowChangeEvent(CType(e.Row,MarcadorRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent MarcadorRowChanging(Me, New MarcadorRowChangeEvent(CType(e.Row,MarcadorRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent MarcadorRowDeleted(Me, New MarcadorRowChangeEvent(CType(e.Row,MarcadorRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent MarcadorRowDeleting(Me, New MarcadorRowChangeEvent(CType(e.Row,MarcadorRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveMarcadorRow(ByVal row As MarcadorRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsRanges = New dsRanges()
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
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "MarcadorDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class RangesGraficoIsolinhasRow
        Inherits Global.System.Data.DataRow
        
        Private tableRangesGraficoIsolinhas As RangesGraficoIsolinhasDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRangesGraficoIsolinhas = CType(Me.Table,RangesGraficoIsolinhasDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Range() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRangesGraficoIsolinhas.RangeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Range' in table 'RangesGraficoIsolinhas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRangesGraficoIsolinhas.RangeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Min() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRangesGraficoIsolinhas.MinColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Min' in table 'RangesGraficoIsolinhas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRangesGraficoIsolinhas.MinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Max() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRangesGraficoIsolinhas.MaxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Max' in table 'RangesGraficoIsolinhas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRangesGraficoIsolinhas.MaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cor() As String
            Get
                Try 
                    Return CType(Me(Me.tableRangesGraficoIsolinhas.CorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cor' in table 'RangesGraficoIsolinhas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRangesGraficoIsolinhas.CorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Habilitado() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableRangesGraficoIsolinhas.HabilitadoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Habilitado' in table 'RangesGraficoIsolinhas' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRangesGraficoIsolinhas.HabilitadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRangeNull() As Boolean
            Return Me.IsNull(Me.tableRangesGraficoIsolinhas.RangeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRangeNull()
            Me(Me.tableRangesGraficoIsolinhas.RangeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinNull() As Boolean
            Return Me.IsNull(Me.tableRangesGraficoIsolinhas.MinColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinNull()
            Me(Me.tableRangesGraficoIsolinhas.MinColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaxNull() As Boolean
            Return Me.IsNull(Me.tableRangesGraficoIsolinhas.MaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaxNull()
            Me(Me.tableRangesGraficoIsolinhas.MaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCorNull() As Boolean
            Return Me.IsNull(Me.tableRangesGraficoIsolinhas.CorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCorNull()
            Me(Me.tableRangesGraficoIsolinhas.CorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHabilitadoNull() As Boolean
            Return Me.IsNull(Me.tableRangesGraficoIsolinhas.HabilitadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHabilitadoNull()
            Me(Me.tableRangesGraficoIsolinhas.HabilitadoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Calc_AuxRow
        Inherits Global.System.Data.DataRow
        
        Private tableCalc_Aux As Calc_AuxDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCalc_Aux = CType(Me.Table,Calc_AuxDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Index() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCalc_Aux.IndexColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Index' in table 'Calc_Aux' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalc_Aux.IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Longitude_Num() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCalc_Aux.Longitude_NumColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Longitude_Num' in table 'Calc_Aux' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalc_Aux.Longitude_NumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Latitude_Num() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCalc_Aux.Latitude_NumColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Latitude_Num' in table 'Calc_Aux' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalc_Aux.Latitude_NumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property X_Orig() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCalc_Aux.X_OrigColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'X_Orig' in table 'Calc_Aux' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalc_Aux.X_OrigColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_Orig() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCalc_Aux.Y_OrigColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_Orig' in table 'Calc_Aux' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalc_Aux.Y_OrigColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IC_Orig() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCalc_Aux.IC_OrigColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IC_Orig' in table 'Calc_Aux' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalc_Aux.IC_OrigColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property D() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCalc_Aux.DColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'D' in table 'Calc_Aux' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalc_Aux.DColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UTM_Easting() As String
            Get
                Try 
                    Return CType(Me(Me.tableCalc_Aux.UTM_EastingColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UTM_Easting' in table 'Calc_Aux' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalc_Aux.UTM_EastingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UTM_Northing() As String
            Get
                Try 
                    Return CType(Me(Me.tableCalc_Aux.UTM_NorthingColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UTM_Northing' in table 'Calc_Aux' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalc_Aux.UTM_NorthingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Index1() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCalc_Aux.Index1Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Index1' in table 'Calc_Aux' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalc_Aux.Index1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UTM_Easting1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCalc_Aux.UTM_Easting1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UTM_Easting1' in table 'Calc_Aux' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalc_Aux.UTM_Easting1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UTM_Northing1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCalc_Aux.UTM_Northing1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UTM_Northing1' in table 'Calc_Aux' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCalc_Aux.UTM_Northing1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIndexNull() As Boolean
            Return Me.IsNull(Me.tableCalc_Aux.IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIndexNull()
            Me(Me.tableCalc_Aux.IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLongitude_NumNull() As Boolean
            Return Me.IsNull(Me.tableCalc_Aux.Longitude_NumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLongitude_NumNull()
            Me(Me.tableCalc_Aux.Longitude_NumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLatitude_NumNull() As Boolean
            Return Me.IsNull(Me.tableCalc_Aux.Latitude_NumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLatitude_NumNull()
            Me(Me.tableCalc_Aux.Latitude_NumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsX_OrigNull() As Boolean
            Return Me.IsNull(Me.tableCalc_Aux.X_OrigColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetX_OrigNull()
            Me(Me.tableCalc_Aux.X_OrigColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_OrigNull() As Boolean
            Return Me.IsNull(Me.tableCalc_Aux.Y_OrigColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_OrigNull()
            Me(Me.tableCalc_Aux.Y_OrigColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIC_OrigNull() As Boolean
            Return Me.IsNull(Me.tableCalc_Aux.IC_OrigColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIC_OrigNull()
            Me(Me.tableCalc_Aux.IC_OrigColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDNull() As Boolean
            Return Me.IsNull(Me.tableCalc_Aux.DColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDNull()
            Me(Me.tableCalc_Aux.DColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUTM_EastingNull() As Boolean
            Return Me.IsNull(Me.tableCalc_Aux.UTM_EastingColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUTM_EastingNull()
            Me(Me.tableCalc_Aux.UTM_EastingColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUTM_NorthingNull() As Boolean
            Return Me.IsNull(Me.tableCalc_Aux.UTM_NorthingColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUTM_NorthingNull()
            Me(Me.tableCalc_Aux.UTM_NorthingColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIndex1Null() As Boolean
            Return Me.IsNull(Me.tableCalc_Aux.Index1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIndex1Null()
            Me(Me.tableCalc_Aux.Index1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUTM_Easting1Null() As Boolean
            Return Me.IsNull(Me.tableCalc_Aux.UTM_Easting1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUTM_Easting1Null()
            Me(Me.tableCalc_Aux.UTM_Easting1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUTM_Northing1Null() As Boolean
            Return Me.IsNull(Me.tableCalc_Aux.UTM_Northing1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUTM_Northing1Null()
            Me(Me.tableCalc_Aux.UTM_Northing1Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Coord_FinalRow
        Inherits Global.System.Data.DataRow
        
        Private tableCoord_Final As Coord_FinalDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCoord_Final = CType(Me.Table,Coord_FinalDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Index() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCoord_Final.IndexColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Index' in table 'Coord_Final' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoord_Final.IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Longitude_Num() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCoord_Final.Longitude_NumColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Longitude_Num' in table 'Coord_Final' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoord_Final.Longitude_NumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Latitude_Num() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCoord_Final.Latitude_NumColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Latitude_Num' in table 'Coord_Final' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoord_Final.Latitude_NumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IC() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCoord_Final.ICColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IC' in table 'Coord_Final' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoord_Final.ICColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Original() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCoord_Final.OriginalColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Original' in table 'Coord_Final' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoord_Final.OriginalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PosX() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCoord_Final.PosXColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PosX' in table 'Coord_Final' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoord_Final.PosXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PosY() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCoord_Final.PosYColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PosY' in table 'Coord_Final' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoord_Final.PosYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Index1() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCoord_Final.Index1Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Index1' in table 'Coord_Final' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoord_Final.Index1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Xm() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCoord_Final.XmColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Xm' in table 'Coord_Final' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoord_Final.XmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ym() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCoord_Final.YmColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ym' in table 'Coord_Final' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoord_Final.YmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PosX1() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCoord_Final.PosX1Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PosX1' in table 'Coord_Final' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoord_Final.PosX1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PosY1() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCoord_Final.PosY1Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PosY1' in table 'Coord_Final' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoord_Final.PosY1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UTM_Easting() As String
            Get
                Try 
                    Return CType(Me(Me.tableCoord_Final.UTM_EastingColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UTM_Easting' in table 'Coord_Final' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoord_Final.UTM_EastingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UTM_Northing() As String
            Get
                Try 
                    Return CType(Me(Me.tableCoord_Final.UTM_NorthingColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UTM_Northing' in table 'Coord_Final' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCoord_Final.UTM_NorthingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIndexNull() As Boolean
            Return Me.IsNull(Me.tableCoord_Final.IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIndexNull()
            Me(Me.tableCoord_Final.IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLongitude_NumNull() As Boolean
            Return Me.IsNull(Me.tableCoord_Final.Longitude_NumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLongitude_NumNull()
            Me(Me.tableCoord_Final.Longitude_NumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLatitude_NumNull() As Boolean
            Return Me.IsNull(Me.tableCoord_Final.Latitude_NumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLatitude_NumNull()
            Me(Me.tableCoord_Final.Latitude_NumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsICNull() As Boolean
            Return Me.IsNull(Me.tableCoord_Final.ICColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetICNull()
            Me(Me.tableCoord_Final.ICColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOriginalNull() As Boolean
            Return Me.IsNull(Me.tableCoord_Final.OriginalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOriginalNull()
            Me(Me.tableCoord_Final.OriginalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPosXNull() As Boolean
            Return Me.IsNull(Me.tableCoord_Final.PosXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPosXNull()
            Me(Me.tableCoord_Final.PosXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPosYNull() As Boolean
            Return Me.IsNull(Me.tableCoord_Final.PosYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPosYNull()
            Me(Me.tableCoord_Final.PosYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIndex1Null() As Boolean
            Return Me.IsNull(Me.tableCoord_Final.Index1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIndex1Null()
            Me(Me.tableCoord_Final.Index1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsXmNull() As Boolean
            Return Me.IsNull(Me.tableCoord_Final.XmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetXmNull()
            Me(Me.tableCoord_Final.XmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsYmNull() As Boolean
            Return Me.IsNull(Me.tableCoord_Final.YmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetYmNull()
            Me(Me.tableCoord_Final.YmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPosX1Null() As Boolean
            Return Me.IsNull(Me.tableCoord_Final.PosX1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPosX1Null()
            Me(Me.tableCoord_Final.PosX1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPosY1Null() As Boolean
            Return Me.IsNull(Me.tableCoord_Final.PosY1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPosY1Null()
            Me(Me.tableCoord_Final.PosY1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUTM_EastingNull() As Boolean
            Return Me.IsNull(Me.tableCoord_Final.UTM_EastingColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUTM_EastingNull()
            Me(Me.tableCoord_Final.UTM_EastingColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUTM_NorthingNull() As Boolean
            Return Me.IsNull(Me.tableCoord_Final.UTM_NorthingColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUTM_NorthingNull()
            Me(Me.tableCoord_Final.UTM_NorthingColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class MarcadorRow
        Inherits Global.System.Data.DataRow
        
        Private tableMarcador As MarcadorDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMarcador = CType(Me.Table,MarcadorDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Marcador() As Integer
            Get
                Return CType(Me(Me.tableMarcador.MarcadorColumn),Integer)
            End Get
            Set
                Me(Me.tableMarcador.MarcadorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Lat_Grau() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMarcador.Lat_GrauColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Lat_Grau' in table 'Marcador' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcador.Lat_GrauColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Lat_Min() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMarcador.Lat_MinColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Lat_Min' in table 'Marcador' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcador.Lat_MinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Lat_Seg() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMarcador.Lat_SegColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Lat_Seg' in table 'Marcador' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcador.Lat_SegColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Lat_DM() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMarcador.Lat_DMColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Lat_DM' in table 'Marcador' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcador.Lat_DMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Lat_DMS() As String
            Get
                Try 
                    Return CType(Me(Me.tableMarcador.Lat_DMSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Lat_DMS' in table 'Marcador' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcador.Lat_DMSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Long_Grau() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMarcador.Long_GrauColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Long_Grau' in table 'Marcador' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcador.Long_GrauColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Long_Min() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMarcador.Long_MinColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Long_Min' in table 'Marcador' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcador.Long_MinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Long_Seg() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMarcador.Long_SegColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Long_Seg' in table 'Marcador' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcador.Long_SegColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Long_DM() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMarcador.Long_DMColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Long_DM' in table 'Marcador' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcador.Long_DMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Long_DMS() As String
            Get
                Try 
                    Return CType(Me(Me.tableMarcador.Long_DMSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Long_DMS' in table 'Marcador' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcador.Long_DMSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TipoMarcador() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMarcador.TipoMarcadorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipoMarcador' in table 'Marcador' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcador.TipoMarcadorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cor() As String
            Get
                Try 
                    Return CType(Me(Me.tableMarcador.CorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cor' in table 'Marcador' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcador.CorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Texto() As String
            Get
                Try 
                    Return CType(Me(Me.tableMarcador.TextoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Texto' in table 'Marcador' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcador.TextoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Habilitado() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableMarcador.HabilitadoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Habilitado' in table 'Marcador' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcador.HabilitadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Long_Dir() As String
            Get
                Try 
                    Return CType(Me(Me.tableMarcador.Long_DirColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Long_Dir' in table 'Marcador' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcador.Long_DirColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Lat_Dir() As String
            Get
                Try 
                    Return CType(Me(Me.tableMarcador.Lat_DirColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Lat_Dir' in table 'Marcador' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMarcador.Lat_DirColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLat_GrauNull() As Boolean
            Return Me.IsNull(Me.tableMarcador.Lat_GrauColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLat_GrauNull()
            Me(Me.tableMarcador.Lat_GrauColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLat_MinNull() As Boolean
            Return Me.IsNull(Me.tableMarcador.Lat_MinColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLat_MinNull()
            Me(Me.tableMarcador.Lat_MinColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLat_SegNull() As Boolean
            Return Me.IsNull(Me.tableMarcador.Lat_SegColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLat_SegNull()
            Me(Me.tableMarcador.Lat_SegColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLat_DMNull() As Boolean
            Return Me.IsNull(Me.tableMarcador.Lat_DMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLat_DMNull()
            Me(Me.tableMarcador.Lat_DMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLat_DMSNull() As Boolean
            Return Me.IsNull(Me.tableMarcador.Lat_DMSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLat_DMSNull()
            Me(Me.tableMarcador.Lat_DMSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLong_GrauNull() As Boolean
            Return Me.IsNull(Me.tableMarcador.Long_GrauColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLong_GrauNull()
            Me(Me.tableMarcador.Long_GrauColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLong_MinNull() As Boolean
            Return Me.IsNull(Me.tableMarcador.Long_MinColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLong_MinNull()
            Me(Me.tableMarcador.Long_MinColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLong_SegNull() As Boolean
            Return Me.IsNull(Me.tableMarcador.Long_SegColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLong_SegNull()
            Me(Me.tableMarcador.Long_SegColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLong_DMNull() As Boolean
            Return Me.IsNull(Me.tableMarcador.Long_DMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLong_DMNull()
            Me(Me.tableMarcador.Long_DMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLong_DMSNull() As Boolean
            Return Me.IsNull(Me.tableMarcador.Long_DMSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLong_DMSNull()
            Me(Me.tableMarcador.Long_DMSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTipoMarcadorNull() As Boolean
            Return Me.IsNull(Me.tableMarcador.TipoMarcadorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTipoMarcadorNull()
            Me(Me.tableMarcador.TipoMarcadorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCorNull() As Boolean
            Return Me.IsNull(Me.tableMarcador.CorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCorNull()
            Me(Me.tableMarcador.CorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTextoNull() As Boolean
            Return Me.IsNull(Me.tableMarcador.TextoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTextoNull()
            Me(Me.tableMarcador.TextoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHabilitadoNull() As Boolean
            Return Me.IsNull(Me.tableMarcador.HabilitadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHabilitadoNull()
            Me(Me.tableMarcador.HabilitadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLong_DirNull() As Boolean
            Return Me.IsNull(Me.tableMarcador.Long_DirColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLong_DirNull()
            Me(Me.tableMarcador.Long_DirColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLat_DirNull() As Boolean
            Return Me.IsNull(Me.tableMarcador.Lat_DirColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLat_DirNull()
            Me(Me.tableMarcador.Lat_DirColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class RangesGraficoIsolinhasRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As RangesGraficoIsolinhasRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As RangesGraficoIsolinhasRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As RangesGraficoIsolinhasRow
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
    Public Class Calc_AuxRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Calc_AuxRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Calc_AuxRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Calc_AuxRow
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
    Public Class Coord_FinalRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Coord_FinalRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Coord_FinalRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Coord_FinalRow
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
    Public Class MarcadorRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MarcadorRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As MarcadorRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As MarcadorRow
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
    
    Public Class Coord_Final1DataTable
    End Class
    
    Public Class MarcadoresDataTable
    End Class
End Class
