' Stand-in for the MicroFour.StrataFrame framework (business part), which cannot be had here.
' The rows live in a DataTable built from the object's schema; nothing here reaches a database,
' binds a control or checks field security.
Namespace Business

    <Serializable()>
    Public MustInherit Class BusinessLayer
        Inherits System.ComponentModel.Component
        Implements ISerializable

        Private ReadOnly _Table As DataTable
        Private _CurrentRowIndex As Integer = -1
        Private ReadOnly _SavedRows As New Stack(Of DataRow)
        Private ReadOnly _BrokenRules As New List(Of KeyValuePair(Of String, String))

        Public Sub New()
            _Table = New DataTable(TableName)
            _Table.Columns.AddRange(CreateTableSchema())
        End Sub

        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            _Table = DirectCast(info.GetValue("Rows", GetType(DataTable)), DataTable)
            _CurrentRowIndex = info.GetInt32("CurrentRowIndex")
        End Sub

        Public Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext) Implements ISerializable.GetObjectData
            info.AddValue("Rows", _Table)
            info.AddValue("CurrentRowIndex", _CurrentRowIndex)
        End Sub

#Region " Schema and field maps, given by the business object "

        Protected MustOverride ReadOnly Property AllFieldNames As String
        Public MustOverride ReadOnly Property Database As String
        Public MustOverride ReadOnly Property PrimaryKeyFields As String()
        Public MustOverride ReadOnly Property TableName As String
        Public MustOverride ReadOnly Property TableSchema As String
        Protected MustOverride Function CreateTableSchema() As DataColumn()
        Public MustOverride ReadOnly Property AllFieldsList As List(Of String)
        Public MustOverride ReadOnly Property FieldDbTypes As Dictionary(Of String, DbType)
        Public MustOverride ReadOnly Property FieldEnums As BusinessLayerFieldEnumDictionary
        Public MustOverride ReadOnly Property FieldLengths As Dictionary(Of String, Integer)
        Public MustOverride ReadOnly Property FieldNativeDbTypes As Dictionary(Of String, Integer)
        Public MustOverride ReadOnly Property FieldPermissionKeys As Dictionary(Of String, String)
        Public MustOverride Function GetFieldEnumType() As Type
        Protected MustOverride Function CreateNewFieldSecurityEventArgs(ByVal Field As System.Enum, ByVal CustomField As String, ByVal PermissionKey As String, ByVal Perm As Security.PermissionInfo) As CheckFieldSecurityEventArgsBase
        Protected MustOverride ReadOnly Property AreCustomDescriptorsEvaluated As Boolean
        Protected MustOverride ReadOnly Property PropertyDescriptors As PropertyDescriptorDictionary

#End Region

        Public Overridable Property RequiredFields As RequiredFieldsCollection
        Public Overridable Property ParentRelationship As IBusinessParentRelationship

        Public Property ParentContainer As System.Windows.Forms.ContainerControl
        Public Property SynchronizingObject As System.ComponentModel.ISynchronizeInvoke

        Public Event CheckFieldSecurity(ByVal sender As Object, ByVal e As CheckFieldSecurityEventArgsBase)
        Public Event CheckRulesOnCurrentRow(ByVal e As CheckRulesEventArgs)
        Public Event SetDefaultValues()

        Protected Overridable Sub OnCheckFieldSecurity(ByVal e As CheckFieldSecurityEventArgsBase)
            RaiseEvent CheckFieldSecurity(Me, e)
        End Sub

#Region " Broken rules "

        Protected Sub AddBrokenRule(ByVal Field As System.Enum, ByVal ErrorMessage As String)
            AddBrokenRule(Field.ToString(), ErrorMessage)
        End Sub

        Protected Sub AddBrokenRule(ByVal FieldName As String, ByVal ErrorMessage As String)
            _BrokenRules.Add(New KeyValuePair(Of String, String)(FieldName, ErrorMessage))
        End Sub

        Protected Sub AddBrokenRuleByKey(ByVal Field As System.Enum, ByVal ErrorMessageKey As String)
            AddBrokenRule(Field.ToString(), ErrorMessageKey)
        End Sub

        Protected Sub AddBrokenRuleByKey(ByVal FieldName As String, ByVal ErrorMessageKey As String)
            AddBrokenRule(FieldName, ErrorMessageKey)
        End Sub

#End Region

#Region " Rows "

        ''' <summary>The position of the current row, -1 when there are no rows.</summary>
        Public ReadOnly Property CurrentRowIndex As Integer
            Get
                Return _CurrentRowIndex
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _Table.Rows.Count
            End Get
        End Property

        Public ReadOnly Property CurrentRow As DataRow
            Get
                Return _Table.Rows(_CurrentRowIndex)
            End Get
        End Property

        Public Sub Clear()
            _Table.Rows.Clear()
            _CurrentRowIndex = -1
        End Sub

        ''' <summary>
        ''' Appends a new row, with "" in each text column and the type's default in the others,
        ''' makes it the current row, then raises SetDefaultValues.
        ''' </summary>
        Public Sub Add()
            Dim row As DataRow = _Table.NewRow()
            For Each column As DataColumn In _Table.Columns
                row(column) = If(column.DataType Is GetType(String), "", Activator.CreateInstance(column.DataType))
            Next
            _Table.Rows.Add(row)
            _CurrentRowIndex = _Table.Rows.Count - 1
            RaiseEvent SetDefaultValues()
        End Sub

        ''' <summary>Remembers the current row; saves nest, the last saved is the first restored.</summary>
        Public Sub SaveCurrentRowIndex()
            _SavedRows.Push(CurrentRow)
        End Sub

        ''' <summary>
        ''' Makes the row last remembered the current row again, at whatever index it has now. Where
        ''' it is no longer in the list, a new row is added when CreateNew is True; otherwise the
        ''' position stays as it is.
        ''' </summary>
        Public Sub RestoreCurrentRowIndex(ByVal CreateNew As Boolean)
            Dim index As Integer = _Table.Rows.IndexOf(_SavedRows.Pop())
            If index >= 0 Then
                _CurrentRowIndex = index
            ElseIf CreateNew Then
                Add()
            End If
        End Sub

        ''' <summary>
        ''' Undoes the changes to the current row: a row added since the list was filled goes away,
        ''' a changed row gets its earlier values back. The index then stays within the rows left.
        ''' </summary>
        Public Sub Undo()
            CurrentRow.RejectChanges()
            _CurrentRowIndex = Math.Min(_CurrentRowIndex, _Table.Rows.Count - 1)
        End Sub

#End Region

    End Class

End Namespace
