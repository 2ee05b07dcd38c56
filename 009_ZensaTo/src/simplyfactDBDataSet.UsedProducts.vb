Option Strict Off
Option Explicit On

Partial Public Class simplyfactDBDataSet
    
    Partial Public Class UsedProductsDataTable
        
        ''' <summary>
        ''' Adds a row made by NewUsedProductsRow. DataRowCollection.Add throws if the row already
        ''' belongs to a table, or if id is DBNull, since InitClass makes id non-nullable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddUsedProductsRow(ByVal row As UsedProductsRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Creates, fills and adds a row in one call. The parent row, if given, supplies prod_id,
        ''' which is why no prod_id argument exists.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddUsedProductsRow(ByVal id As Long, ByVal parentProductsRowByFK_In_Products_Products5 As ProductsRow, ByVal prod_id1 As Long, ByVal prod_id2 As Long, ByVal product_id As Long, ByVal prod_id3 As Long) As UsedProductsRow
            Dim rowUsedProductsRow As UsedProductsRow = CType(Me.NewRow,UsedProductsRow)
            ' Slot order must match the column order InitClass creates: id, prod_id, prod_id1,
            ' prod_id2, product_id, prod_id3. Slot 1 starts as Nothing, meaning no value given, so
            ' without a parent prod_id keeps its default, DBNull.
            Dim columnValuesArray() As Object = New Object() {id, Nothing, prod_id1, prod_id2, product_id, prod_id3}
            If (Not (parentProductsRowByFK_In_Products_Products5) Is Nothing) Then
                ' prod_id takes the parent's first column; a Products row whose column 0 holds 42
                ' gives prod_id 42.
                columnValuesArray(1) = parentProductsRowByFK_In_Products_Products5(0)
            End If
            rowUsedProductsRow.ItemArray = columnValuesArray
            ' Adding raises RowChanging and RowChanged with Action Add, which reach the typed
            ' events below.
            Me.Rows.Add(rowUsedProductsRow)
            Return rowUsedProductsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone makes the copy through CreateInstance, so the cast holds; it copies
            ' the columns but no rows.
            Dim cln As UsedProductsDataTable = CType(MyBase.Clone,UsedProductsDataTable)
            ' Points the copy's column fields at the copy's own columns.
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' DataTable.Clone and Copy call this to get the new instance, so it must return this
            ' typed table for the cast in Clone.
            Return New UsedProductsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            ' Columns are found by name; a name missing from the table's columns leaves its field
            ' Nothing.
            Me.columnid = MyBase.Columns("id")
            Me.columnprod_id = MyBase.Columns("prod_id")
            Me.columnprod_id1 = MyBase.Columns("prod_id1")
            Me.columnprod_id2 = MyBase.Columns("prod_id2")
            Me.columnproduct_id = MyBase.Columns("product_id")
            Me.columnprod_id3 = MyBase.Columns("prod_id3")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            ' All six columns are Long. The order they are added in fixes their ordinals, which
            ' the value array in AddUsedProductsRow relies on.
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnprod_id = New Global.System.Data.DataColumn("prod_id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprod_id)
            Me.columnprod_id1 = New Global.System.Data.DataColumn("prod_id1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprod_id1)
            Me.columnprod_id2 = New Global.System.Data.DataColumn("prod_id2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprod_id2)
            Me.columnproduct_id = New Global.System.Data.DataColumn("product_id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnproduct_id)
            Me.columnprod_id3 = New Global.System.Data.DataColumn("prod_id3", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprod_id3)
            ' Only id rejects DBNull; the other five columns may be empty, and no key or
            ' uniqueness is set here.
            Me.columnid.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewUsedProductsRow() As UsedProductsRow
            ' NewRow goes through NewRowFromBuilder, so the cast always holds. The row stays
            ' detached until passed to AddUsedProductsRow(row).
            Return CType(Me.NewRow,UsedProductsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' DataTable makes every row of this table through here, which is what lets the casts
            ' to UsedProductsRow in this class succeed.
            Return New UsedProductsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' DataTable uses this type for the row arrays it returns, such as from Select.
            Return GetType(UsedProductsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base call comes first, so handlers of the plain RowChanged event run before the
            ' typed one. Testing the backing field skips building the event args when nobody
            ' listens.
            MyBase.OnRowChanged(e)
            If (Not (Me.UsedProductsRowChangedEvent) Is Nothing) Then
                RaiseEvent UsedProductsRowChanged(Me, New UsedProductsRowChangeEvent(CType(e.Row,UsedProductsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.UsedProductsRowChangingEvent) Is Nothing) Then
                RaiseEvent UsedProductsRowChanging(Me, New UsedProductsRowChangeEvent(CType(e.Row,UsedProductsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The row is already Deleted here, so a handler reading its current values gets a
            ' DeletedRowInaccessibleException.
            MyBase.OnRowDeleted(e)
            If (Not (Me.UsedProductsRowDeletedEvent) Is Nothing) Then
                RaiseEvent UsedProductsRowDeleted(Me, New UsedProductsRowChangeEvent(CType(e.Row,UsedProductsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised before the row is marked Deleted, so its values can still be read.
            MyBase.OnRowDeleting(e)
            If (Not (Me.UsedProductsRowDeletingEvent) Is Nothing) Then
                RaiseEvent UsedProductsRowDeleting(Me, New UsedProductsRowChangeEvent(CType(e.Row,UsedProductsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveUsedProductsRow(ByVal row As UsedProductsRow)
            ' Remove takes the row out of the table outright, unlike Delete on the row, so a later
            ' update has no deleted row to send for it.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' The returned type allows any XML Schema content plus one diffgram. As a side effect,
            ' this method makes sure the dataset's own schema is present in xs.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A fresh dataset is built only to read its Namespace and serializable schema.
            Dim ds As simplyfactDBDataSet = New simplyfactDBDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' XmlSchemaParticle uses Decimal.MaxValue to mean maxOccurs unbounded.
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MaxOccurs keeps its default of 1, so exactly one diffgram element is expected.
            any2.MinOccurs = New Decimal(1)
            ' Lax validates content where a schema for it is known and skips it otherwise.
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "UsedProductsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' When xs already holds schemas for this target namespace, each one is written out and
            ' compared with dsSchema. A match returns without adding, so repeated calls do not add
            ' the same schema again.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' dsSchema is written once; each candidate is then written into s2 for
                    ' comparison.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' Clearing s2 drops the previous candidate's bytes, so each comparison
                        ' sees only the current schema.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Lengths are checked first; 1200 against 1180 bytes skips the byte loop.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Reads both streams in step, stopping at the first pair of bytes that
                            ' differ or at the end of s1.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 counts as a match. Returning from inside Try
                            ' still runs Finally, which closes both streams.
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
            ' Reached when xs has no schema for the namespace or no candidate matched.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
End Class
