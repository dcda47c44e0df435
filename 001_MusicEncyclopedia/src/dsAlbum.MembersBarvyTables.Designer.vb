Option Strict Off
Option Explicit On

Partial Public Class dsAlbum
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MembersDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public Event MembersRowChanged As MembersRowChangeEventHandler
        
        Public Event MembersRowDeleting As MembersRowChangeEventHandler
        
        Public Event MembersRowDeleted As MembersRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddMembersRow(ByVal row As MembersRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddMembersRow(ByVal Birth As Date, ByVal ComeFrom As String, ByVal Details As String, ByVal Ex As Boolean, ByVal Instrument1 As String, ByVal Instrument2 As String, ByVal Member As String, ByVal portrait() As Byte, ByVal Status As String) As MembersRow
            Dim rowMembersRow As MembersRow = CType(Me.NewRow,MembersRow)
            Dim columnValuesArray() As Object = New Object() {Birth, ComeFrom, Details, Ex, Nothing, Instrument1, Instrument2, Member, portrait, Status}
            rowMembersRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowMembersRow)
            Return rowMembersRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByIDm(ByVal IDm As Integer) As MembersRow
            Return CType(Me.Rows.Find(New Object() {IDm}),MembersRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MembersDataTable = CType(MyBase.Clone,MembersDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MembersDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnBirth = MyBase.Columns("Birth")
            Me.columnComeFrom = MyBase.Columns("ComeFrom")
            Me.columnDetails = MyBase.Columns("Details")
            Me.columnEx = MyBase.Columns("Ex")
            Me.columnIDm = MyBase.Columns("IDm")
            Me.columnInstrument1 = MyBase.Columns("Instrument1")
            Me.columnInstrument2 = MyBase.Columns("Instrument2")
            Me.columnMember = MyBase.Columns("Member")
            Me.columnportrait = MyBase.Columns("portrait")
            Me.columnStatus = MyBase.Columns("Status")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnBirth = New Global.System.Data.DataColumn("Birth", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBirth)
            Me.columnComeFrom = New Global.System.Data.DataColumn("ComeFrom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComeFrom)
            Me.columnDetails = New Global.System.Data.DataColumn("Details", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetails)
            Me.columnEx = New Global.System.Data.DataColumn("Ex", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEx)
            Me.columnIDm = New Global.System.Data.DataColumn("IDm", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDm)
            Me.columnInstrument1 = New Global.System.Data.DataColumn("Instrument1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInstrument1)
            Me.columnInstrument2 = New Global.System.Data.DataColumn("Instrument2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInstrument2)
            Me.columnMember = New Global.System.Data.DataColumn("Member", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMember)
            Me.columnportrait = New Global.System.Data.DataColumn("portrait", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnportrait)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDm}, true))
            Me.columnComeFrom.MaxLength = 30
            Me.columnDetails.MaxLength = 255
            Me.columnIDm.AutoIncrement = true
            Me.columnIDm.AllowDBNull = false
            Me.columnIDm.Unique = true
            Me.columnInstrument1.MaxLength = 50
            Me.columnInstrument2.MaxLength = 50
            Me.columnMember.MaxLength = 30
            Me.columnStatus.MaxLength = 10
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewMembersRow() As MembersRow
            Return CType(Me.NewRow,MembersRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MembersRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MembersRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MembersRowChangedEvent) Is Nothing) Then
                RaiseEvent MembersRowChanged(Me, New MembersRowChangeEvent(CType(e.Row,MembersRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MembersRowChangingEvent) Is Nothing) Then
                RaiseEvent MembersRowChanging(Me, New MembersRowChangeEvent(CType(e.Row,MembersRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MembersRowDeletedEvent) Is Nothing) Then
                RaiseEvent MembersRowDeleted(Me, New MembersRowChangeEvent(CType(e.Row,MembersRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MembersRowDeletingEvent) Is Nothing) Then
                RaiseEvent MembersRowDeleting(Me, New MembersRowChangeEvent(CType(e.Row,MembersRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveMembersRow(ByVal row As MembersRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsAlbum = New dsAlbum()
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
            attribute2.FixedValue = "MembersDataTable"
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class BarvyDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnBackgroundColor As Global.System.Data.DataColumn
        
        Private columnBoxColor As Global.System.Data.DataColumn
        
        Private columnButtonColor As Global.System.Data.DataColumn
        
        Private columnCellColor As Global.System.Data.DataColumn
        
        Private columnDisabledColor As Global.System.Data.DataColumn
        
        Private columnFontBoxColor As Global.System.Data.DataColumn
        
        Private columnFontButtonColor As Global.System.Data.DataColumn
        
        Private columnFontCellColor As Global.System.Data.DataColumn
        
        Private columnFontFrameColor As Global.System.Data.DataColumn
        
        Private columnFontSelectionColor As Global.System.Data.DataColumn
        
        Private columnFontWindowColor As Global.System.Data.DataColumn
        
        Private columnFrameColor As Global.System.Data.DataColumn
        
        Private columnSelectionColor As Global.System.Data.DataColumn
        
        Private columnTitle As Global.System.Data.DataColumn
        
        Private columnWindowColor As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Barvy"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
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
        Public ReadOnly Property BackgroundColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBackgroundColor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BoxColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBoxColor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ButtonColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnButtonColor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CellColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCellColor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DisabledColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDisabledColor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FontBoxColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFontBoxColor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FontButtonColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFontButtonColor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FontCellColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFontCellColor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FontFrameColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFontFrameColor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FontSelectionColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFontSelectionColor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FontWindowColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFontWindowColor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FrameColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFrameColor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SelectionColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelectionColor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WindowColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWindowColor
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As BarvyRow
            Get
                Return CType(Me.Rows(index),BarvyRow)
            End Get
        End Property
        
        Public Event BarvyRowChanging As BarvyRowChangeEventHandler
        
        Public Event BarvyRowChanged As BarvyRowChangeEventHandler
        
        Public Event BarvyRowDeleting As BarvyRowChangeEventHandler
        
        Public Event BarvyRowDeleted As BarvyRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddBarvyRow(ByVal row As BarvyRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddBarvyRow(ByVal BackgroundColor As Integer, ByVal BoxColor As Integer, ByVal ButtonColor As Integer, ByVal CellColor As Integer, ByVal DisabledColor As Integer, ByVal FontBoxColor As Integer, ByVal FontButtonColor As Integer, ByVal FontCellColor As Integer, ByVal FontFrameColor As Integer, ByVal FontSelectionColor As Integer, ByVal FontWindowColor As Integer, ByVal FrameColor As Integer, ByVal SelectionColor As Integer, ByVal Title As String, ByVal WindowColor As Integer) As BarvyRow
            Dim rowBarvyRow As BarvyRow = CType(Me.NewRow,BarvyRow)
            Dim columnValuesArray() As Object = New Object() {BackgroundColor, BoxColor, ButtonColor, CellColor, DisabledColor, FontBoxColor, FontButtonColor, FontCellColor, FontFrameColor, FontSelectionColor, FontWindowColor, FrameColor, SelectionColor, Title, WindowColor}
            rowBarvyRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowBarvyRow)
            Return rowBarvyRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByTitle(ByVal Title As String) As BarvyRow
            Return CType(Me.Rows.Find(New Object() {Title}),BarvyRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BarvyDataTable = CType(MyBase.Clone,BarvyDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BarvyDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnBackgroundColor = MyBase.Columns("BackgroundColor")
            Me.columnBoxColor = MyBase.Columns("BoxColor")
            Me.columnButtonColor = MyBase.Columns("ButtonColor")
            Me.columnCellColor = MyBase.Columns("CellColor")
            Me.columnDisabledColor = MyBase.Columns("DisabledColor")
            Me.columnFontBoxColor = MyBase.Columns("FontBoxColor")
            Me.columnFontButtonColor = MyBase.Columns("FontButtonColor")
            Me.columnFontCellColor = MyBase.Columns("FontCellColor")
            Me.columnFontFrameColor = MyBase.Columns("FontFrameColor")
            Me.columnFontSelectionColor = MyBase.Columns("FontSelectionColor")
            Me.columnFontWindowColor = MyBase.Columns("FontWindowColor")
            Me.columnFrameColor = MyBase.Columns("FrameColor")
            Me.columnSelectionColor = MyBase.Columns("SelectionColor")
            Me.columnTitle = MyBase.Columns("Title")
            Me.columnWindowColor = MyBase.Columns("WindowColor")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnBackgroundColor = New Global.System.Data.DataColumn("BackgroundColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackgroundColor)
            Me.columnBoxColor = New Global.System.Data.DataColumn("BoxColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBoxColor)
            Me.columnButtonColor = New Global.System.Data.DataColumn("ButtonColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnButtonColor)
            Me.columnCellColor = New Global.System.Data.DataColumn("CellColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCellColor)
            Me.columnDisabledColor = New Global.System.Data.DataColumn("DisabledColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDisabledColor)
            Me.columnFontBoxColor = New Global.System.Data.DataColumn("FontBoxColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFontBoxColor)
            Me.columnFontButtonColor = New Global.System.Data.DataColumn("FontButtonColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFontButtonColor)
            Me.columnFontCellColor = New Global.System.Data.DataColumn("FontCellColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFontCellColor)
            Me.columnFontFrameColor = New Global.System.Data.DataColumn("FontFrameColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFontFrameColor)
            Me.columnFontSelectionColor = New Global.System.Data.DataColumn("FontSelectionColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFontSelectionColor)
            Me.columnFontWindowColor = New Global.System.Data.DataColumn("FontWindowColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFontWindowColor)
            Me.columnFrameColor = New Global.System.Data.DataColumn("FrameColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFrameColor)
            Me.columnSelectionColor = New Global.System.Data.DataColumn("SelectionColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelectionColor)
            Me.columnTitle = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle)
            Me.columnWindowColor = New Global.System.Data.DataColumn("WindowColor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWindowColor)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnTitle}, true))
            Me.columnTitle.AllowDBNull = false
            Me.columnTitle.Unique = true
            Me.columnTitle.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewBarvyRow() As BarvyRow
            Return CType(Me.NewRow,BarvyRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BarvyRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BarvyRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.BarvyRowChangedEvent) Is Nothing) Then
                RaiseEvent BarvyRowChanged(Me, New BarvyRowChangeEvent(CType(e.Row,BarvyRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.BarvyRowChangingEvent) Is Nothing) Then
                RaiseEvent BarvyRowChanging(Me, New BarvyRowChangeEvent(CType(e.Row,BarvyRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.BarvyRowDeletedEvent) Is Nothing) Then
                RaiseEvent BarvyRowDeleted(Me, New BarvyRowChangeEvent(CType(e.Row,BarvyRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.BarvyRowDeletingEvent) Is Nothing) Then
                RaiseEvent BarvyRowDeleting(Me, New BarvyRowChangeEvent(CType(e.Row,BarvyRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveBarvyRow(ByVal row As BarvyRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
