' Maps the dbo.Customers table onto a business object whose twenty typed properties read and write
' the current DataRow by column name. The shared constructor runs once and fills the lookup tables
' that every Customer instance shares: field list, DbTypes, native SQL types, lengths, the
' name-to-enum map and one property descriptor per column. These tables, AllFieldNames,
' CreateTableSchema and the CustomerFieldNames enum all list the columns in the same order, so a
' column added or removed must change all of them together. Data binding reaches the fields
' through the nested descriptors instead of reflection. Field-security arguments are created in a
' typed form and re-raised through a shadowed, strongly typed event. Every constructor, including
' the serialization one, ends by attaching the rule and default-value handlers.
Option Strict Off
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.Data

Imports MicroFour.StrataFrame.Business
Imports MicroFour.StrataFrame.UI.Windows.Forms

''' <summary>
''' Serializable allows binary serialization of the object, and the protected (info, context)
''' constructor further down is the matching deserialization entry point.
''' </summary>
<Serializable()> _
Public Class Customer
	Inherits MicroFour.StrataFrame.Business.BusinessLayer

	#Region " Component Designer generated code "

	'Required by the Component Designer
	Private components As System.ComponentModel.IContainer

	''' <summary>
	''' Standard component disposal: the managed container is released only on an explicit Dispose,
	''' and not when a finalizer calls in with disposing False.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		' components stays Nothing unless the designer creates it, and InitializeComponent is
		' empty, so the IsNot Nothing guard keeps Dispose from throwing on a plain instance.
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		' The base Dispose runs on both paths, so the base class cleans up even when there is no
		' container.
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Component Designer
	'It can be modified using the Component Designer.  Do not modify it
	' using the code editor.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Private Sub InitializeComponent()
	End Sub

	#End Region
	
#Region " Table Schema Info "

	''' <summary>
	''' A shared, single-element array, so every instance reports cust_pk as its only key column.
	''' </summary>
	Private Shared _PrimaryKeyFields() As String = {"cust_pk"}
	''' <summary>
	''' Field Names for this table
	''' Key   = Field Name
	''' Value = Index in Fields ArrayList
	''' </summary>
	''' <remarks></remarks>
	<System.ComponentModel.Browsable(False)> _
	<System.ComponentModel.DesignerSerializationVisibility(ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public Overrides Property RequiredFields() As MicroFour.StrataFrame.Business.RequiredFieldsCollection
		Get
			' Pure pass-through to the base class. The override exists only to carry
			' Browsable(False) and the Hidden serialization attribute, so a designer neither shows
			' this property nor writes it into generated code.
			Return MyBase.RequiredFields
		End Get
		Set(ByVal Value As MicroFour.StrataFrame.Business.RequiredFieldsCollection)
			MyBase.RequiredFields = Value
		End Set
	End Property
			
	''' <summary>
	''' The getter and setter defer entirely to the base, so assigning a relationship here behaves
	''' exactly as on the base class, and only the design-time visibility changes.
	''' </summary>
	<System.ComponentModel.Browsable(False)> _
	<System.ComponentModel.DesignerSerializationVisibility(ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public Overrides Property ParentRelationship() As MicroFour.StrataFrame.Business.IBusinessParentRelationship
		Get
			Return MyBase.ParentRelationship
		End Get
		Set(ByVal Value As MicroFour.StrataFrame.Business.IBusinessParentRelationship)
			MyBase.ParentRelationship = Value
		End Set
	End Property
					
	''' <summary>
	''' The bracketed, comma-separated list of all twenty columns, in enum order. Brackets quote
	''' each name for SQL. A column added to the table must also be added here, or it is never part
	''' of this list.
	''' </summary>
	Protected Overrides ReadOnly Property AllFieldNames() As String
		Get
			Return "[cust_pk],[cust_Company],[cust_Prefix],[cust_FirstName],[cust_MiddleName],[cust_LastName],[cust_Suffix],[cust_Address1],[cust_Address2],[cust_City],[cust_State],[cust_Postal],[cust_Country],[cust_Email],[cust_PhoneDay],[cust_PhoneDayType],[cust_PhoneNight],[cust_PhoneNightType],[cust_Created],[cust_Version]"
		End Get
	End Property
	
	''' <summary>
	''' A fixed string rather than a configured value, so every Customer instance names the same
	''' database entry.
	''' </summary>
	Public Overrides ReadOnly Property Database() As String
		Get
			Return "StrataFrameSample"
		End Get
	End Property

	''' <summary>
	''' Returns the shared array itself and not a copy, so a caller that changes an element changes
	''' the key for all instances.
	''' </summary>
	Public Overrides ReadOnly Property PrimaryKeyFields() As String()
		Get
			Return _PrimaryKeyFields
		End Get
	End Property

	''' <summary>
	''' Together with TableSchema this names the table dbo.Customers.
	''' </summary>
	Public Overrides ReadOnly Property TableName() As String
		Get				
			Return "Customers"
		End Get
	End Property

	''' <summary>
	''' The schema qualifier used with TableName.
	''' </summary>
	Public Overrides ReadOnly Property TableSchema() As String
		Get
			Return "dbo"
		End Get
	End Property

	''' <summary>
	''' Builds the DataColumn set in enum order, so array index n holds the column whose
	''' CustomerFieldNames value is n. For example, index 13 is cust_Email and
	''' CustomerFieldNames.cust_Email is 13.
	''' </summary>
	Protected Overrides Function CreateTableSchema() As System.Data.DataColumn()
		' VB array bounds are inclusive, so dcols(19) has twenty slots, indexes 0 through 19, one
		' per column; CUSTOM_FIELD (20) gets no column.
		Dim dcols(19) As DataColumn
		
		' The key column is typed Integer here, Int32 in _FieldDbTypes and Int in
		' _FieldNativeDbTypes; these three entries must agree for each column.
		dcols(0) = New DataColumn("cust_pk", GetType(Integer))
		dcols(1) = New DataColumn("cust_Company", GetType(String))
		dcols(2) = New DataColumn("cust_Prefix", GetType(String))
		dcols(3) = New DataColumn("cust_FirstName", GetType(String))
		dcols(4) = New DataColumn("cust_MiddleName", GetType(String))
		dcols(5) = New DataColumn("cust_LastName", GetType(String))
		dcols(6) = New DataColumn("cust_Suffix", GetType(String))
		dcols(7) = New DataColumn("cust_Address1", GetType(String))
		dcols(8) = New DataColumn("cust_Address2", GetType(String))
		dcols(9) = New DataColumn("cust_City", GetType(String))
		dcols(10) = New DataColumn("cust_State", GetType(String))
		dcols(11) = New DataColumn("cust_Postal", GetType(String))
		dcols(12) = New DataColumn("cust_Country", GetType(String))
		' cust_Email is a String column here, while its DbType entry further down is AnsiString,
		' not String.
		dcols(13) = New DataColumn("cust_Email", GetType(String))
		dcols(14) = New DataColumn("cust_PhoneDay", GetType(String))
		' The phone "type" columns are integers, not text, so each phone number is stored as a
		' string plus an integer code.
		dcols(15) = New DataColumn("cust_PhoneDayType", GetType(Integer))
		dcols(16) = New DataColumn("cust_PhoneNight", GetType(String))
		dcols(17) = New DataColumn("cust_PhoneNightType", GetType(Integer))
		' cust_Created is a DateTime column, read back through CDate in its property.
		dcols(18) = New DataColumn("cust_Created", GetType(DateTime))
		dcols(19) = New DataColumn("cust_Version", GetType(Integer))			
		
		' Each call returns freshly created DataColumn objects. This matters because a DataColumn
		' can belong to only one DataTable, so sharing one array between tables would fail.
		Return dcols
	End Function
	
#End Region	'Table Schema Info

#Region "Add Rule Helpers - Protected"

	''' <summary>
	''' Typed overload: passing a CustomerFieldNames value limits callers to real fields before
	''' forwarding to the base implementation.
	''' </summary>
	Protected Sub AddBrokenRule(ByVal Field As CustomerFieldNames, ByVal ErrorMessage As String)
		MyBase.AddBrokenRule(Field, ErrorMessage)
	End Sub

	''' <summary>
	''' String overload for names that are not in the enum, forwarded unchanged to the base.
	''' </summary>
	Protected Sub AddBrokenRule(ByVal FieldName As String, ByVal ErrorMessage As String)
		MyBase.AddBrokenRule(FieldName, ErrorMessage)
	End Sub
	
	''' <summary>
	''' Takes a key for the message instead of the message text; the base class turns the key into
	''' text.
	''' </summary>
	Protected Sub AddBrokenRuleByKey(ByVal Field As CustomerFieldNames, ByVal ErrorMessageKey As String)
		MyBase.AddBrokenRuleByKey(Field, ErrorMessageKey)
	End Sub

	''' <summary>
	''' String-name form of the key-based overload, also forwarded unchanged.
	''' </summary>
	Protected Sub AddBrokenRuleByKey(ByVal FieldName As String, ByVal ErrorMessageKey As String)
		MyBase.AddBrokenRuleByKey(FieldName, ErrorMessageKey)
	End Sub
			
#End Region	'Add Rule Helpers - Protected

#Region " Fields/Properties "

	''' <summary>
	''' Persistent collection of All FieldNames (i.e. column names).
	''' </summary>
	''' <remarks>Same order as FieldEnum and Database ordinals.</remarks>
	Private Shared _AllFieldsList As List(Of String)
	''' <summary>
	''' Returns the shared list itself, so adding to or removing from it changes the field list for
	''' every Customer instance.
	''' </summary>
	Public Overrides ReadOnly Property AllFieldsList() As List(Of String)
		Get
			Return _AllFieldsList
		End Get
	End Property

	''' <summary>
	''' Expected data type for each Field.
	''' Key = Field Name
	''' </summary>
	''' <remarks>No matter what the native data type is in the database, you'll always get a valid value from the approperiate type below.</remarks>
	Private Shared _FieldDbTypes As Dictionary(Of String, DbType)
	''' <summary>
	''' Column name to DbType. Filled once in the shared constructor and never rebuilt afterwards.
	''' </summary>
	Public Overrides ReadOnly Property FieldDbTypes() As System.Collections.Generic.Dictionary(Of System.String, System.Data.DbType)
		Get
			Return _FieldDbTypes
		End Get
	End Property

	''' <summary>
	''' This maps the Enumeration value to the FieldName.  This allows us to bypass using
	''' Reflection which is faster.  I tried the Select Case (for a large table) and it was
	''' the slowest of the 3 methods of finding the FieldName on an Enum and this beat it by
	''' a couple CPU cycles so I stuck with it.
	''' </summary>
	Private Shared _FieldEnums As BusinessLayerFieldEnumDictionary
	''' <summary>
	''' Column name to CustomerFieldNames value. It includes CUSTOM_FIELD, so it has one more entry
	''' than the other field tables.
	''' </summary>
	Public Overrides ReadOnly Property FieldEnums() As BusinessLayerFieldEnumDictionary
		Get
			Return _FieldEnums
		End Get
	End Property

	''' <summary>
	''' Max Length for Field Values
	''' Key = Field Name
	''' </summary>
	''' <remarks></remarks>
	Private Shared _FieldLengths As Dictionary(Of String, Integer)
	''' <summary>
	''' Column name to maximum length. Non-text columns carry 0, so a value of 0 means the column
	''' has no length entry.
	''' </summary>
	Public Overrides ReadOnly Property FieldLengths() As Dictionary(Of String, Integer)
		Get
			Return _FieldLengths
		End Get
	End Property

	''' <summary>
	''' Internal Sql Data Type (of the underlying table) for each Field used mainly internally
	''' </summary>
	''' <remarks></remarks>
	''' <list type="bullet">
	'''		<item>Key   = Field Name </item>
	'''		<item>Value = Sql Data Type integer value</item>
	''' </list>
	Private Shared _FieldNativeDbTypes As Dictionary(Of String, Integer)
	''' <summary>
	''' Column name to the integer value of a SqlDbType member; the enum is stored as its underlying
	''' Integer.
	''' </summary>
	Public Overrides ReadOnly Property FieldNativeDbTypes() As Dictionary(Of String, Integer)
		Get
			Return _FieldNativeDbTypes
		End Get
	End Property

	''' <summary>
	''' Internal Permission Key for each Field used mainly internally
	''' </summary>
	''' <list type="bullet">
	'''		<item>Key   = Field Name </item>
	'''		<item>Value = Permission Key</item>
	''' </list> 
	Private Shared _FieldPermissionKeys As Dictionary(Of String, String)
	''' <summary>
	''' The shared constructor only creates this dictionary and adds no entries, so any field lookup
	''' in it finds nothing.
	''' </summary>
	Public Overrides ReadOnly Property FieldPermissionKeys() As System.Collections.Generic.Dictionary(Of System.String, System.String)
		Get
			Return _FieldPermissionKeys
		End Get
	End Property

#Region " Fields Properties "

	''' <summary>
	''' Each field property carries the same attribute set: it is hidden from the property grid and
	''' from designer serialization, and its Description is the column name.
	''' </summary>
	<ComponentModel.Browsable(False)> _
	<ComponentModel.DesignerSerializationVisibility(ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<ComponentModel.Description("cust_pk")> _
	<BusinessFieldDisplayInEditor()> _
	Public Property cust_pk() As Integer
		Get
			' Reads by column name through CurrentRow, so there must be a current row. A DBNull
			' value makes CInt throw InvalidCastException.
			Return CInt(CurrentRow("cust_pk"))
		End Get
		Set(ByVal Value As Integer)
			' Writes straight into the current DataRow, so the change goes through the DataRow's
			' own change tracking.
			Me.CurrentRow("cust_pk") = Value
		End Set
	End Property

	<ComponentModel.Browsable(False)> _
	<ComponentModel.DesignerSerializationVisibility(ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<ComponentModel.Description("cust_Company")> _
	<BusinessFieldDisplayInEditor()> _
	Public Property cust_Company() As String
		Get
			' CStr converts DBNull.Value by throwing InvalidCastException, so reading a text field
			' whose column is DBNull throws instead of returning Nothing or an empty string.
			Return CStr(CurrentRow("cust_Company"))
		End Get
		Set(ByVal Value As String)
			' Assigns the string as given. The 150-character entry in _FieldLengths is not checked
			' by this setter.
			Me.CurrentRow("cust_Company") = Value
		End Set
	End Property

	<ComponentModel.Browsable(False)> _
	<ComponentModel.DesignerSerializationVisibility(ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<ComponentModel.Description("cust_Prefix")> _
	<BusinessFieldDisplayInEditor()> _
	Public Property cust_Prefix() As String
		Get
			' Same DBNull rule as the other text getters: a null prefix throws on read.
			Return CStr(CurrentRow("cust_Prefix"))
		End Get
		Set(ByVal Value As String)
			Me.CurrentRow("cust_Prefix") = Value
		End Set
	End Property

	<ComponentModel.Browsable(False)> _
	<ComponentModel.DesignerSerializationVisibility(ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<ComponentModel.Description("cust_FirstName")> _
	<BusinessFieldDisplayInEditor()> _
	Public Property cust_FirstName() As String
		Get
			Return CStr(CurrentRow("cust_FirstName"))
		End Get
		Set(ByVal Value As String)
			Me.CurrentRow("cust_FirstName") = Value
		End Set
	End Property

	<ComponentModel.Browsable(False)> _
	<ComponentModel.DesignerSerializationVisibility(ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<ComponentModel.Description("cust_MiddleName")> _
	<BusinessFieldDisplayInEditor()> _
	Public Property cust_MiddleName() As String
		Get
			Return CStr(CurrentRow("cust_MiddleName"))
		End Get
		Set(ByVal Value As String)
			Me.CurrentRow("cust_MiddleName") = Value
		End Set
	End Property

	<ComponentModel.Browsable(False)> _
	<ComponentModel.DesignerSerializationVisibility(ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<ComponentModel.Description("cust_LastName")> _
	<BusinessFieldDisplayInEditor()> _
	Public Property cust_LastName() As String
		Get
			Return CStr(CurrentRow("cust_LastName"))
		End Get
		Set(ByVal Value As String)
			' The setter stores the value as given; trimming or other changes are not applied
			' here.
			Me.CurrentRow("cust_LastName") = Value
		End Set
	End Property

	<ComponentModel.Browsable(False)> _
	<ComponentModel.DesignerSerializationVisibility(ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<ComponentModel.Description("cust_Suffix")> _
	<BusinessFieldDisplayInEditor()> _
	Public Property cust_Suffix() As String
		Get
			Return CStr(CurrentRow("cust_Suffix"))
		End Get
		Set(ByVal Value As String)
			Me.CurrentRow("cust_Suffix") = Value
		End Set
	End Property

	<ComponentModel.Browsable(False)> _
	<ComponentModel.DesignerSerializationVisibility(ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<ComponentModel.Description("cust_Address1")> _
	<BusinessFieldDisplayInEditor()> _
	Public Property cust_Address1() As String
		Get
			Return CStr(CurrentRow("cust_Address1"))
		End Get
		Set(ByVal Value As String)
			' Address1 and Address2 share the 150 length in _FieldLengths and are independent
			' columns.
			Me.CurrentRow("cust_Address1") = Value
		End Set
	End Property

	<ComponentModel.Browsable(False)> _
	<ComponentModel.DesignerSerializationVisibility(ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<ComponentModel.Description("cust_Address2")> _
	<BusinessFieldDisplayInEditor()> _
	Public Property cust_Address2() As String
		Get
			Return CStr(CurrentRow("cust_Address2"))
		End Get
		Set(ByVal Value As String)
			Me.CurrentRow("cust_Address2") = Value
		End Set
	End Property

	<ComponentModel.Browsable(False)> _
	<ComponentModel.DesignerSerializationVisibility(ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<ComponentModel.Description("cust_City")> _
	<BusinessFieldDisplayInEditor()> _
	Public Property cust_City() As String
		Get
			Return CStr(CurrentRow("cust_City"))
		End Get
		Set(ByVal Value As String)
			Me.CurrentRow("cust_City") = Value
		End Set
	End Property

	<ComponentModel.Browsable(False)> _
	<ComponentModel.DesignerSerializationVisibility(ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<ComponentModel.Description("cust_State")> _
	<BusinessFieldDisplayInEditor()> _
	Public Property cust_State() As String
		Get
			' _FieldLengths gives this column 128, which is larger than City's 60.
			Return CStr(CurrentRow("cust_State"))
		End Get
		Set(ByVal Value As String)
			Me.CurrentRow("cust_State") = Value
		End Set
	End Property

	<ComponentModel.Browsable(False)> _
	<ComponentModel.DesignerSerializationVisibility(ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<ComponentModel.Description("cust_Postal")> _
	<BusinessFieldDisplayInEditor()> _
	Public Property cust_Postal() As String
		Get
			' Postal is one of the four fields stored as VarChar and not NVarChar; the getter
			' still returns an ordinary String.
			Return CStr(CurrentRow("cust_Postal"))
		End Get
		Set(ByVal Value As String)
			Me.CurrentRow("cust_Postal") = Value
		End Set
	End Property

	<ComponentModel.Browsable(False)> _
	<ComponentModel.DesignerSerializationVisibility(ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<ComponentModel.Description("cust_Country")> _
	<BusinessFieldDisplayInEditor()> _
	Public Property cust_Country() As String
		Get
			Return CStr(CurrentRow("cust_Country"))
		End Get
		Set(ByVal Value As String)
			Me.CurrentRow("cust_Country") = Value
		End Set
	End Property

	<ComponentModel.Browsable(False)> _
	<ComponentModel.DesignerSerializationVisibility(ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<ComponentModel.Description("cust_Email")> _
	<BusinessFieldDisplayInEditor()> _
	Public Property cust_Email() As String
		Get
			' Email follows the same VarChar and AnsiString pairing as Postal and both phone
			' numbers.
			Return CStr(CurrentRow("cust_Email"))
		End Get
		Set(ByVal Value As String)
			Me.CurrentRow("cust_Email") = Value
		End Set
	End Property

	<ComponentModel.Browsable(False)> _
	<ComponentModel.DesignerSerializationVisibility(ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<ComponentModel.Description("cust_PhoneDay")> _
	<BusinessFieldDisplayInEditor()> _
	Public Property cust_PhoneDay() As String
		Get
			Return CStr(CurrentRow("cust_PhoneDay"))
		End Get
		Set(ByVal Value As String)
			Me.CurrentRow("cust_PhoneDay") = Value
		End Set
	End Property

	<ComponentModel.Browsable(False)> _
	<ComponentModel.DesignerSerializationVisibility(ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<ComponentModel.Description("cust_PhoneDayType")> _
	<BusinessFieldDisplayInEditor()> _
	Public Property cust_PhoneDayType() As Integer
		Get
			' An integer code paired with cust_PhoneDay. DBNull makes CInt throw, just as for the
			' key column.
			Return CInt(CurrentRow("cust_PhoneDayType"))
		End Get
		Set(ByVal Value As Integer)
			Me.CurrentRow("cust_PhoneDayType") = Value
		End Set
	End Property

	<ComponentModel.Browsable(False)> _
	<ComponentModel.DesignerSerializationVisibility(ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<ComponentModel.Description("cust_PhoneNight")> _
	<BusinessFieldDisplayInEditor()> _
	Public Property cust_PhoneNight() As String
		Get
			Return CStr(CurrentRow("cust_PhoneNight"))
		End Get
		Set(ByVal Value As String)
			Me.CurrentRow("cust_PhoneNight") = Value
		End Set
	End Property

	<ComponentModel.Browsable(False)> _
	<ComponentModel.DesignerSerializationVisibility(ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<ComponentModel.Description("cust_PhoneNightType")> _
	<BusinessFieldDisplayInEditor()> _
	Public Property cust_PhoneNightType() As Integer
		Get
			' The night-phone code, with the same integer handling as cust_PhoneDayType.
			Return CInt(CurrentRow("cust_PhoneNightType"))
		End Get
		Set(ByVal Value As Integer)
			Me.CurrentRow("cust_PhoneNightType") = Value
		End Set
	End Property

	<ComponentModel.Browsable(False)> _
	<ComponentModel.DesignerSerializationVisibility(ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<ComponentModel.Description("cust_Created")> _
	<BusinessFieldDisplayInEditor()> _
	Public Property cust_Created() As DateTime
		Get
			' CDate also throws on DBNull, so an unset creation date cannot be read through this
			' property.
			Return CDate(CurrentRow("cust_Created"))
		End Get
		Set(ByVal Value As DateTime)
			Me.CurrentRow("cust_Created") = Value
		End Set
	End Property

	<ComponentModel.Browsable(False)> _
	<ComponentModel.DesignerSerializationVisibility(ComponentModel.DesignerSerializationVisibility.Hidden)> _
		<ComponentModel.Description("cust_Version")> _
	<BusinessFieldDisplayInEditor()> _
	Public Property cust_Version() As Integer
		Get
			' An Int32 column. Like the other fields, it is read and written as a plain value with
			' no logic attached in this class.
			Return CInt(CurrentRow("cust_Version"))
		End Get
		Set(ByVal Value As Integer)
			' Setting the value only changes the row. Nothing in this class increments it.
			Me.CurrentRow("cust_Version") = Value
		End Set
	End Property

	''' <summary>
	''' Gives the base class the enum type, so it can map CustomerFieldNames values to the column
	''' names in _FieldEnums.
	''' </summary>
	Public Overrides Function GetFieldEnumType() As System.Type
		Return GetType(CustomerFieldNames)
	End Function

#End Region	'Fields Properties

	''' <summary>
	''' Use this function to create our custom class so we can populate all of the
	''' data memebers, especially the security info.  This function gets called for every
	''' Field access so you get a chnace to evaluate security permissions.  It is then
	''' raised in the OnCheckFieldSecurity(...) event on the BusinessLayer - but only once
	''' per Field per set of BusinessLayer data.
	''' </summary>
	Protected Overrides Function CreateNewFieldSecurityEventArgs(ByVal Field As System.Enum, ByVal CustomField As String, ByVal PermissionKey As String, ByVal Perm As MicroFour.StrataFrame.Security.PermissionInfo) As CheckFieldSecurityEventArgsBase
		' Wraps the arguments in the generic CustomerFieldNames form. OnCheckFieldSecurity depends
		' on this, because it casts the arguments back to exactly this type.
		Return New CheckFieldSecurityEventArgs(Of CustomerFieldNames)(Field, CustomField, PermissionKey, Perm)
	End Function

	''' <summary>
	''' Shadows hides the base event of the same name. Handlers attached through a Customer-typed
	''' reference receive typed arguments, while handlers attached through a BusinessLayer reference
	''' bind to the base event instead.
	''' </summary>
	Public Shadows Event CheckFieldSecurity(ByVal sender As Object, ByVal e As CheckFieldSecurityEventArgs(Of CustomerFieldNames))

	''' <summary>
	''' Raises only the shadowed, typed event. DirectCast works because the arguments come from
	''' CreateNewFieldSecurityEventArgs above; arguments of any other type would throw
	''' InvalidCastException.
	''' </summary>
	Protected Overrides Sub OnCheckFieldSecurity(ByVal e As MicroFour.StrataFrame.Business.CheckFieldSecurityEventArgsBase)
		RaiseEvent CheckFieldSecurity(Me, DirectCast(e, CheckFieldSecurityEventArgs(Of CustomerFieldNames)))
	End Sub

	''' <summary>This enumeration contains all of the valid Fields (i.e. Columns) and is to be used
	''' when accesssing the underlysing DataTable's Columns Collection from BusinessLayer
	''' derived classes only!</summary>
	''' <remarks>This is used like: CurrentRow(OrderFieldNames.an_order) = 220
	''' The only time this is ok from a DB coupling level:
	''' 1. Your field names change (like the actual names of the columns)
	'''		- Then make sure you change your Descriptions properly on the procs
	'''		- Then make sure you use CodeGen to regenerate the classes
	'''		- We don't use aliases on the table as is done on some systems)
	''' 2. We have a generic sub for Copy fields where we use the same Enumerations for both tables
	'''		even though the tables may have slightly different field names
	'''	CustomersFieldNames.Description = OrderFieldNames.SuppliedDescription
	'''	- OR with aliases: CustomersFieldNames.Description = CustomersFieldNames.SuppliedDescription
	''' 3. If a field gets deleted.
	'''		Mark [Not Used] in the Description not the Enum so we can retain the cardinal
	'''		value assignment! </remarks>
	Public Enum CustomerFieldNames
	
		''' <summary>
		''' Each value equals the column's position in CreateTableSchema, AllFieldNames and
		''' _AllFieldsList. Renumbering a member breaks that alignment.
		''' </summary>
		cust_pk = 0
		cust_Company = 1
		cust_Prefix = 2
		cust_FirstName = 3
		cust_MiddleName = 4
		cust_LastName = 5
		cust_Suffix = 6
		cust_Address1 = 7
		cust_Address2 = 8
		cust_City = 9
		cust_State = 10
		cust_Postal = 11
		cust_Country = 12
		cust_Email = 13
		cust_PhoneDay = 14
		cust_PhoneDayType = 15
		cust_PhoneNight = 16
		cust_PhoneNightType = 17
		cust_Created = 18
		cust_Version = 19
		
			''' <summary>
			''' One past the last real column (19). It has an entry in _FieldEnums but no
			''' DataColumn, property, descriptor, length or type entry.
			''' </summary>
			CUSTOM_FIELD = 20
				
	End Enum	'CustomerFieldNames		
	
	''' <summary>
	''' Runs once per process before the first use of Customer, so all instances share the tables it
	''' fills. The Add calls throw ArgumentException on a duplicate name, which would stop the type
	''' from initializing.
	''' </summary>
	Shared Sub New()

#Region " Add Property Descriptors to Collection "

		' Capacity 25 is only a starting size; twenty descriptors are added, one per column, keyed
		' by column name.
		_PropertyDescriptors = New PropertyDescriptorDictionary(25)
		_PropertyDescriptors.Add("cust_pk", New Field_cust_pk_Descriptor())
		_PropertyDescriptors.Add("cust_Company", New Field_cust_Company_Descriptor())
		_PropertyDescriptors.Add("cust_Prefix", New Field_cust_Prefix_Descriptor())
		_PropertyDescriptors.Add("cust_FirstName", New Field_cust_FirstName_Descriptor())
		_PropertyDescriptors.Add("cust_MiddleName", New Field_cust_MiddleName_Descriptor())
		_PropertyDescriptors.Add("cust_LastName", New Field_cust_LastName_Descriptor())
		_PropertyDescriptors.Add("cust_Suffix", New Field_cust_Suffix_Descriptor())
		_PropertyDescriptors.Add("cust_Address1", New Field_cust_Address1_Descriptor())
		_PropertyDescriptors.Add("cust_Address2", New Field_cust_Address2_Descriptor())
		_PropertyDescriptors.Add("cust_City", New Field_cust_City_Descriptor())
		_PropertyDescriptors.Add("cust_State", New Field_cust_State_Descriptor())
		_PropertyDescriptors.Add("cust_Postal", New Field_cust_Postal_Descriptor())
		_PropertyDescriptors.Add("cust_Country", New Field_cust_Country_Descriptor())
		_PropertyDescriptors.Add("cust_Email", New Field_cust_Email_Descriptor())
		_PropertyDescriptors.Add("cust_PhoneDay", New Field_cust_PhoneDay_Descriptor())
		_PropertyDescriptors.Add("cust_PhoneDayType", New Field_cust_PhoneDayType_Descriptor())
		_PropertyDescriptors.Add("cust_PhoneNight", New Field_cust_PhoneNight_Descriptor())
		_PropertyDescriptors.Add("cust_PhoneNightType", New Field_cust_PhoneNightType_Descriptor())
		_PropertyDescriptors.Add("cust_Created", New Field_cust_Created_Descriptor())
		_PropertyDescriptors.Add("cust_Version", New Field_cust_Version_Descriptor())

#End Region	'Add Property Descriptors to Collection
	
#Region " Add Properties to fields Collection "

		' Filled in enum order so that the list index of a name equals its enum value, e.g.
		' "cust_Postal" sits at index 11.
		_AllFieldsList = New List(Of String)(20)
		_AllFieldsList.Add("cust_pk")
		_AllFieldsList.Add("cust_Company")
		_AllFieldsList.Add("cust_Prefix")
		_AllFieldsList.Add("cust_FirstName")
		_AllFieldsList.Add("cust_MiddleName")
		_AllFieldsList.Add("cust_LastName")
		_AllFieldsList.Add("cust_Suffix")
		_AllFieldsList.Add("cust_Address1")
		_AllFieldsList.Add("cust_Address2")
		_AllFieldsList.Add("cust_City")
		_AllFieldsList.Add("cust_State")
		_AllFieldsList.Add("cust_Postal")
		_AllFieldsList.Add("cust_Country")
		_AllFieldsList.Add("cust_Email")
		_AllFieldsList.Add("cust_PhoneDay")
		_AllFieldsList.Add("cust_PhoneDayType")
		_AllFieldsList.Add("cust_PhoneNight")
		_AllFieldsList.Add("cust_PhoneNightType")
		_AllFieldsList.Add("cust_Created")
		_AllFieldsList.Add("cust_Version")

#End Region	'Add Properties to fields Collection
				
#Region " Add DbTypes to field Collection "
		
		' Twenty DbType entries, one per column; CUSTOM_FIELD has none.
		_FieldDbTypes = New Dictionary(Of String, DbType)(20)
		_FieldDbTypes.Add("cust_pk", DbType.Int32)
		_FieldDbTypes.Add("cust_Company", DbType.String)
		_FieldDbTypes.Add("cust_Prefix", DbType.String)
		_FieldDbTypes.Add("cust_FirstName", DbType.String)
		_FieldDbTypes.Add("cust_MiddleName", DbType.String)
		_FieldDbTypes.Add("cust_LastName", DbType.String)
		_FieldDbTypes.Add("cust_Suffix", DbType.String)
		_FieldDbTypes.Add("cust_Address1", DbType.String)
		_FieldDbTypes.Add("cust_Address2", DbType.String)
		_FieldDbTypes.Add("cust_City", DbType.String)
		_FieldDbTypes.Add("cust_State", DbType.String)
		' Postal, Email and both phone numbers use AnsiString rather than String. These same
		' four fields carry native type VarChar below, where the other text fields carry NVarChar.
		_FieldDbTypes.Add("cust_Postal", DbType.AnsiString)
		_FieldDbTypes.Add("cust_Country", DbType.String)
		_FieldDbTypes.Add("cust_Email", DbType.AnsiString)
		_FieldDbTypes.Add("cust_PhoneDay", DbType.AnsiString)
		_FieldDbTypes.Add("cust_PhoneDayType", DbType.Int32)
		_FieldDbTypes.Add("cust_PhoneNight", DbType.AnsiString)
		_FieldDbTypes.Add("cust_PhoneNightType", DbType.Int32)
		_FieldDbTypes.Add("cust_Created", DbType.DateTime)
		_FieldDbTypes.Add("cust_Version", DbType.Int32)

#End Region	'Add DbTypes to field Collection
		
#Region " Add Enum Values to Fields Collection "

		' Capacity 21 holds the twenty columns plus CUSTOM_FIELD.
		_FieldEnums = New BusinessLayerFieldEnumDictionary(21)
		_FieldEnums.Add("cust_pk", CustomerFieldNames.cust_pk)
		_FieldEnums.Add("cust_Company", CustomerFieldNames.cust_Company)
		_FieldEnums.Add("cust_Prefix", CustomerFieldNames.cust_Prefix)
		_FieldEnums.Add("cust_FirstName", CustomerFieldNames.cust_FirstName)
		_FieldEnums.Add("cust_MiddleName", CustomerFieldNames.cust_MiddleName)
		_FieldEnums.Add("cust_LastName", CustomerFieldNames.cust_LastName)
		_FieldEnums.Add("cust_Suffix", CustomerFieldNames.cust_Suffix)
		_FieldEnums.Add("cust_Address1", CustomerFieldNames.cust_Address1)
		_FieldEnums.Add("cust_Address2", CustomerFieldNames.cust_Address2)
		_FieldEnums.Add("cust_City", CustomerFieldNames.cust_City)
		_FieldEnums.Add("cust_State", CustomerFieldNames.cust_State)
		_FieldEnums.Add("cust_Postal", CustomerFieldNames.cust_Postal)
		_FieldEnums.Add("cust_Country", CustomerFieldNames.cust_Country)
		_FieldEnums.Add("cust_Email", CustomerFieldNames.cust_Email)
		_FieldEnums.Add("cust_PhoneDay", CustomerFieldNames.cust_PhoneDay)
		_FieldEnums.Add("cust_PhoneDayType", CustomerFieldNames.cust_PhoneDayType)
		_FieldEnums.Add("cust_PhoneNight", CustomerFieldNames.cust_PhoneNight)
		_FieldEnums.Add("cust_PhoneNightType", CustomerFieldNames.cust_PhoneNightType)
		_FieldEnums.Add("cust_Created", CustomerFieldNames.cust_Created)
		_FieldEnums.Add("cust_Version", CustomerFieldNames.cust_Version)

		' Added separately so that the custom-field marker can be resolved by name like a real
		' field, even though no column exists for it.
		_FieldEnums.Add("CUSTOM_FIELD", CustomerFieldNames.CUSTOM_FIELD)

#End Region	'Add Engum Values to Fields Collection

#Region " Add Lengths to field Collection "
				
		' Twenty length entries. Each text column gets its character limit, and integer and date
		' columns get 0.
		_FieldLengths = New Dictionary(Of String, Integer)(20)
		' 0 for the integer key, matching the rule that non-text columns carry no length.
		_FieldLengths.Add("cust_pk", 0)
		_FieldLengths.Add("cust_Company", 150)
		_FieldLengths.Add("cust_Prefix", 20)
		_FieldLengths.Add("cust_FirstName", 60)
		_FieldLengths.Add("cust_MiddleName", 60)
		_FieldLengths.Add("cust_LastName", 60)
		_FieldLengths.Add("cust_Suffix", 20)
		_FieldLengths.Add("cust_Address1", 150)
		_FieldLengths.Add("cust_Address2", 150)
		_FieldLengths.Add("cust_City", 60)
		' cust_State allows 128 characters, while cust_Country allows 120 and cust_City 60.
		_FieldLengths.Add("cust_State", 128)
		_FieldLengths.Add("cust_Postal", 20)
		_FieldLengths.Add("cust_Country", 120)
		' cust_Email allows 100 characters, the only text column with that limit.
		_FieldLengths.Add("cust_Email", 100)
		_FieldLengths.Add("cust_PhoneDay", 20)
		_FieldLengths.Add("cust_PhoneDayType", 0)
		_FieldLengths.Add("cust_PhoneNight", 20)
		_FieldLengths.Add("cust_PhoneNightType", 0)
		' cust_Created is a DateTime, so its length is 0 like the integer columns.
		_FieldLengths.Add("cust_Created", 0)			
		_FieldLengths.Add("cust_Version", 0)
		
#End Region	'Add Lengths to field Collection		

#Region " Add Types to field Collection "
		
		' Each SqlDbType value is stored through its Integer underlying value, which the
		' Dictionary(Of String, Integer) accepts without an explicit cast.
		_FieldNativeDbTypes = New Dictionary(Of String, Integer)(20)
		_FieldNativeDbTypes.Add("cust_pk", SqlDbType.Int)
		_FieldNativeDbTypes.Add("cust_Company", SqlDbType.NVarChar)
		_FieldNativeDbTypes.Add("cust_Prefix", SqlDbType.NVarChar)
		_FieldNativeDbTypes.Add("cust_FirstName", SqlDbType.NVarChar)
		_FieldNativeDbTypes.Add("cust_MiddleName", SqlDbType.NVarChar)
		_FieldNativeDbTypes.Add("cust_LastName", SqlDbType.NVarChar)
		_FieldNativeDbTypes.Add("cust_Suffix", SqlDbType.NVarChar)
		_FieldNativeDbTypes.Add("cust_Address1", SqlDbType.NVarChar)
		_FieldNativeDbTypes.Add("cust_Address2", SqlDbType.NVarChar)
		_FieldNativeDbTypes.Add("cust_City", SqlDbType.NVarChar)
		_FieldNativeDbTypes.Add("cust_State", SqlDbType.NVarChar)
		' VarChar for cust_Postal, matching the AnsiString entry in _FieldDbTypes for the same
		' column.
		_FieldNativeDbTypes.Add("cust_Postal", SqlDbType.VarChar)
		_FieldNativeDbTypes.Add("cust_Country", SqlDbType.NVarChar)
		_FieldNativeDbTypes.Add("cust_Email", SqlDbType.VarChar)
		_FieldNativeDbTypes.Add("cust_PhoneDay", SqlDbType.VarChar)
		_FieldNativeDbTypes.Add("cust_PhoneDayType", SqlDbType.Int)
		_FieldNativeDbTypes.Add("cust_PhoneNight", SqlDbType.VarChar)
		_FieldNativeDbTypes.Add("cust_PhoneNightType", SqlDbType.Int)
		' DateTime on both sides: SqlDbType.DateTime here and DbType.DateTime in _FieldDbTypes.
		_FieldNativeDbTypes.Add("cust_Created", SqlDbType.DateTime)
		_FieldNativeDbTypes.Add("cust_Version", SqlDbType.Int)

#End Region	'Add Types to field Collection

#Region " Add Permission Keys to field Collection "
		
		' The dictionary is created but no keys are added, so FieldPermissionKeys is an empty,
		' non-null dictionary.
		_FieldPermissionKeys = New Dictionary(Of String, String)(20)

#End Region	'Add Permission Keys to field Collection

	End Sub

#End Region	'Fields - Shared
#Region " Evaluate Custom Attributes - Shared "

	''' <summary>
	''' Shared across all instances and reset only when the process restarts.
	''' </summary>
	Private Shared _AreCustomDescriptorsEvaluated As Boolean = False
	''' <summary>
	''' Reading the property also changes it. The first read anywhere in the process returns False
	''' and stores True, and every later read from any instance returns True, so code that tests it
	''' runs its evaluation only once.
	''' </summary>
	Protected Overrides ReadOnly Property AreCustomDescriptorsEvaluated() As Boolean
		Get
			' The old value is captured before the flag is set, so the caller sees the state from
			' before this read.
			Dim blnAreCustomDescriptorsEvaluated As Boolean = _AreCustomDescriptorsEvaluated
			_AreCustomDescriptorsEvaluated = True
			Return blnAreCustomDescriptorsEvaluated
		End Get
	End Property

	''' <summary>
	''' Filled once in the shared constructor; the base class reads the descriptors from here.
	''' </summary>
	Private Shared _PropertyDescriptors As PropertyDescriptorDictionary
	Protected Overrides ReadOnly Property PropertyDescriptors() As PropertyDescriptorDictionary
		Get
			Return _PropertyDescriptors
		End Get
	End Property

	''' <summary>
	''' Shared by every nested descriptor as its ComponentType, so all of them report Customer as
	''' their owning type.
	''' </summary>
	Private Shared _ComponentType As Type = GetType(Customer)

	''' <summary>
	''' Gets and sets cust_pk on a Customer by calling the typed property directly, with no
	''' reflection. The other descriptors below follow the same pattern for their own columns.
	''' </summary>
	Private Class Field_cust_pk_Descriptor
		Inherits FieldPropertyDescriptor
		Sub New()
			' The name passed to the base must match the key this descriptor is stored under in
			' _PropertyDescriptors.
			MyBase.New("cust_pk")
		End Sub
		''' <summary>
		''' Must match the property's declared type; here that is Integer, as in CreateTableSchema.
		''' </summary>
		Private _PropertyType As Type = GetType(Integer)
		Public Overrides Function GetValue(ByVal component As Object) As Object
			' DirectCast throws InvalidCastException if the component is not a Customer. The value
			' then goes through the property getter, so the DBNull rule applies.
			Return DirectCast(component, Customer).cust_pk
		End Function
		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			' CInt converts the incoming object. Nothing becomes 0, the string "12" becomes 12,
			' and 2.5 becomes 2 because CInt rounds halves to even.
			DirectCast(component, Customer).cust_pk = CInt(Value)
		End Sub
		Public Overrides ReadOnly Property PropertyType() As System.Type
			Get
				Return _PropertyType
			End Get
		End Property
		''' <summary>
		''' Returns the shared Customer type rather than calling component.GetType(), so it reports
		''' Customer for every component.
		''' </summary>
		Public Overrides ReadOnly Property ComponentType() As System.Type
			Get
				Return _ComponentType
			End Get
		End Property
	End Class	'Field_cust_pk_Descriptor
	''' <summary>
	''' The String descriptor for cust_Company; CStr turns any incoming value into text before it is
	''' assigned.
	''' </summary>
	Private Class Field_cust_Company_Descriptor
		Inherits FieldPropertyDescriptor
		Sub New()
			MyBase.New("cust_Company")
		End Sub
		Private _PropertyType As Type = GetType(String)
		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return DirectCast(component, Customer).cust_Company
		End Function
		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			DirectCast(component, Customer).cust_Company = CStr(Value)
		End Sub
		Public Overrides ReadOnly Property PropertyType() As System.Type
			Get
				Return _PropertyType
			End Get
		End Property
		Public Overrides ReadOnly Property ComponentType() As System.Type
			Get
				Return _ComponentType
			End Get
		End Property
	End Class	'Field_cust_Company_Descriptor
	''' <summary>
	''' String descriptor for cust_Prefix, whose length entry is 20.
	''' </summary>
	Private Class Field_cust_Prefix_Descriptor
		Inherits FieldPropertyDescriptor
		Sub New()
			MyBase.New("cust_Prefix")
		End Sub
		Private _PropertyType As Type = GetType(String)
		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return DirectCast(component, Customer).cust_Prefix
		End Function
		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			DirectCast(component, Customer).cust_Prefix = CStr(Value)
		End Sub
		Public Overrides ReadOnly Property PropertyType() As System.Type
			Get
				Return _PropertyType
			End Get
		End Property
		Public Overrides ReadOnly Property ComponentType() As System.Type
			Get
				Return _ComponentType
			End Get
		End Property
	End Class	'Field_cust_Prefix_Descriptor
	''' <summary>
	''' String descriptor for cust_FirstName, whose length entry is 60.
	''' </summary>
	Private Class Field_cust_FirstName_Descriptor
		Inherits FieldPropertyDescriptor
		Sub New()
			MyBase.New("cust_FirstName")
		End Sub
		Private _PropertyType As Type = GetType(String)
		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return DirectCast(component, Customer).cust_FirstName
		End Function
		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			DirectCast(component, Customer).cust_FirstName = CStr(Value)
		End Sub
		Public Overrides ReadOnly Property PropertyType() As System.Type
			Get
				Return _PropertyType
			End Get
		End Property
		Public Overrides ReadOnly Property ComponentType() As System.Type
			Get
				Return _ComponentType
			End Get
		End Property
	End Class	'Field_cust_FirstName_Descriptor
	''' <summary>
	''' String descriptor for cust_MiddleName; reads go through the property, so DBNull throws.
	''' </summary>
	Private Class Field_cust_MiddleName_Descriptor
		Inherits FieldPropertyDescriptor
		Sub New()
			MyBase.New("cust_MiddleName")
		End Sub
		Private _PropertyType As Type = GetType(String)
		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return DirectCast(component, Customer).cust_MiddleName
		End Function
		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			DirectCast(component, Customer).cust_MiddleName = CStr(Value)
		End Sub
		Public Overrides ReadOnly Property PropertyType() As System.Type
			Get
				Return _PropertyType
			End Get
		End Property
		Public Overrides ReadOnly Property ComponentType() As System.Type
			Get
				Return _ComponentType
			End Get
		End Property
	End Class	'Field_cust_MiddleName_Descriptor
	''' <summary>
	''' String descriptor for cust_LastName, whose length entry is 60.
	''' </summary>
	Private Class Field_cust_LastName_Descriptor
		Inherits FieldPropertyDescriptor
		Sub New()
			MyBase.New("cust_LastName")
		End Sub
		Private _PropertyType As Type = GetType(String)
		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return DirectCast(component, Customer).cust_LastName
		End Function
		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			DirectCast(component, Customer).cust_LastName = CStr(Value)
		End Sub
		Public Overrides ReadOnly Property PropertyType() As System.Type
			Get
				Return _PropertyType
			End Get
		End Property
		Public Overrides ReadOnly Property ComponentType() As System.Type
			Get
				Return _ComponentType
			End Get
		End Property
	End Class	'Field_cust_LastName_Descriptor
	''' <summary>
	''' String descriptor for cust_Suffix, whose length entry is 20.
	''' </summary>
	Private Class Field_cust_Suffix_Descriptor
		Inherits FieldPropertyDescriptor
		Sub New()
			MyBase.New("cust_Suffix")
		End Sub
		Private _PropertyType As Type = GetType(String)
		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return DirectCast(component, Customer).cust_Suffix
		End Function
		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			DirectCast(component, Customer).cust_Suffix = CStr(Value)
		End Sub
		Public Overrides ReadOnly Property PropertyType() As System.Type
			Get
				Return _PropertyType
			End Get
		End Property
		Public Overrides ReadOnly Property ComponentType() As System.Type
			Get
				Return _ComponentType
			End Get
		End Property
	End Class	'Field_cust_Suffix_Descriptor
	''' <summary>
	''' String descriptor for cust_Address1.
	''' </summary>
	Private Class Field_cust_Address1_Descriptor
		Inherits FieldPropertyDescriptor
		Sub New()
			MyBase.New("cust_Address1")
		End Sub
		Private _PropertyType As Type = GetType(String)
		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return DirectCast(component, Customer).cust_Address1
		End Function
		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			DirectCast(component, Customer).cust_Address1 = CStr(Value)
		End Sub
		Public Overrides ReadOnly Property PropertyType() As System.Type
			Get
				Return _PropertyType
			End Get
		End Property
		Public Overrides ReadOnly Property ComponentType() As System.Type
			Get
				Return _ComponentType
			End Get
		End Property
	End Class	'Field_cust_Address1_Descriptor
	''' <summary>
	''' String descriptor for cust_Address2.
	''' </summary>
	Private Class Field_cust_Address2_Descriptor
		Inherits FieldPropertyDescriptor
		Sub New()
			MyBase.New("cust_Address2")
		End Sub
		Private _PropertyType As Type = GetType(String)
		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return DirectCast(component, Customer).cust_Address2
		End Function
		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			DirectCast(component, Customer).cust_Address2 = CStr(Value)
		End Sub
		Public Overrides ReadOnly Property PropertyType() As System.Type
			Get
				Return _PropertyType
			End Get
		End Property
		Public Overrides ReadOnly Property ComponentType() As System.Type
			Get
				Return _ComponentType
			End Get
		End Property
	End Class	'Field_cust_Address2_Descriptor
	''' <summary>
	''' String descriptor for cust_City.
	''' </summary>
	Private Class Field_cust_City_Descriptor
		Inherits FieldPropertyDescriptor
		Sub New()
			MyBase.New("cust_City")
		End Sub
		Private _PropertyType As Type = GetType(String)
		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return DirectCast(component, Customer).cust_City
		End Function
		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			DirectCast(component, Customer).cust_City = CStr(Value)
		End Sub
		Public Overrides ReadOnly Property PropertyType() As System.Type
			Get
				Return _PropertyType
			End Get
		End Property
		Public Overrides ReadOnly Property ComponentType() As System.Type
			Get
				Return _ComponentType
			End Get
		End Property
	End Class	'Field_cust_City_Descriptor
	''' <summary>
	''' String descriptor for cust_State, whose length entry is 128.
	''' </summary>
	Private Class Field_cust_State_Descriptor
		Inherits FieldPropertyDescriptor
		Sub New()
			MyBase.New("cust_State")
		End Sub
		Private _PropertyType As Type = GetType(String)
		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return DirectCast(component, Customer).cust_State
		End Function
		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			DirectCast(component, Customer).cust_State = CStr(Value)
		End Sub
		Public Overrides ReadOnly Property PropertyType() As System.Type
			Get
				Return _PropertyType
			End Get
		End Property
		Public Overrides ReadOnly Property ComponentType() As System.Type
			Get
				Return _ComponentType
			End Get
		End Property
	End Class	'Field_cust_State_Descriptor
	''' <summary>
	''' String descriptor for cust_Postal, whose DbType is AnsiString.
	''' </summary>
	Private Class Field_cust_Postal_Descriptor
		Inherits FieldPropertyDescriptor
		Sub New()
			MyBase.New("cust_Postal")
		End Sub
		Private _PropertyType As Type = GetType(String)
		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return DirectCast(component, Customer).cust_Postal
		End Function
		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			DirectCast(component, Customer).cust_Postal = CStr(Value)
		End Sub
		Public Overrides ReadOnly Property PropertyType() As System.Type
			Get
				Return _PropertyType
			End Get
		End Property
		Public Overrides ReadOnly Property ComponentType() As System.Type
			Get
				Return _ComponentType
			End Get
		End Property
	End Class	'Field_cust_Postal_Descriptor
	''' <summary>
	''' String descriptor for cust_Country, whose length entry is 120.
	''' </summary>
	Private Class Field_cust_Country_Descriptor
		Inherits FieldPropertyDescriptor
		Sub New()
			MyBase.New("cust_Country")
		End Sub
		Private _PropertyType As Type = GetType(String)
		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return DirectCast(component, Customer).cust_Country
		End Function
		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			DirectCast(component, Customer).cust_Country = CStr(Value)
		End Sub
		Public Overrides ReadOnly Property PropertyType() As System.Type
			Get
				Return _PropertyType
			End Get
		End Property
		Public Overrides ReadOnly Property ComponentType() As System.Type
			Get
				Return _ComponentType
			End Get
		End Property
	End Class	'Field_cust_Country_Descriptor
	''' <summary>
	''' String descriptor for cust_Email, whose DbType is AnsiString.
	''' </summary>
	Private Class Field_cust_Email_Descriptor
		Inherits FieldPropertyDescriptor
		Sub New()
			MyBase.New("cust_Email")
		End Sub
		Private _PropertyType As Type = GetType(String)
		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return DirectCast(component, Customer).cust_Email
		End Function
		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			DirectCast(component, Customer).cust_Email = CStr(Value)
		End Sub
		Public Overrides ReadOnly Property PropertyType() As System.Type
			Get
				Return _PropertyType
			End Get
		End Property
		Public Overrides ReadOnly Property ComponentType() As System.Type
			Get
				Return _ComponentType
			End Get
		End Property
	End Class	'Field_cust_Email_Descriptor
	''' <summary>
	''' String descriptor for cust_PhoneDay; the number is text, and its code is in the next
	''' descriptor.
	''' </summary>
	Private Class Field_cust_PhoneDay_Descriptor
		Inherits FieldPropertyDescriptor
		Sub New()
			MyBase.New("cust_PhoneDay")
		End Sub
		Private _PropertyType As Type = GetType(String)
		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return DirectCast(component, Customer).cust_PhoneDay
		End Function
		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			DirectCast(component, Customer).cust_PhoneDay = CStr(Value)
		End Sub
		Public Overrides ReadOnly Property PropertyType() As System.Type
			Get
				Return _PropertyType
			End Get
		End Property
		Public Overrides ReadOnly Property ComponentType() As System.Type
			Get
				Return _ComponentType
			End Get
		End Property
	End Class	'Field_cust_PhoneDay_Descriptor
	''' <summary>
	''' Integer descriptor for cust_PhoneDayType; SetValue uses CInt, so a numeric string such as
	''' "3" is accepted.
	''' </summary>
	Private Class Field_cust_PhoneDayType_Descriptor
		Inherits FieldPropertyDescriptor
		Sub New()
			MyBase.New("cust_PhoneDayType")
		End Sub
		Private _PropertyType As Type = GetType(Integer)
		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return DirectCast(component, Customer).cust_PhoneDayType
		End Function
		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			DirectCast(component, Customer).cust_PhoneDayType = CInt(Value)
		End Sub
		Public Overrides ReadOnly Property PropertyType() As System.Type
			Get
				Return _PropertyType
			End Get
		End Property
		Public Overrides ReadOnly Property ComponentType() As System.Type
			Get
				Return _ComponentType
			End Get
		End Property
	End Class	'Field_cust_PhoneDayType_Descriptor
	''' <summary>
	''' String descriptor for cust_PhoneNight.
	''' </summary>
	Private Class Field_cust_PhoneNight_Descriptor
		Inherits FieldPropertyDescriptor
		Sub New()
			MyBase.New("cust_PhoneNight")
		End Sub
		Private _PropertyType As Type = GetType(String)
		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return DirectCast(component, Customer).cust_PhoneNight
		End Function
		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			DirectCast(component, Customer).cust_PhoneNight = CStr(Value)
		End Sub
		Public Overrides ReadOnly Property PropertyType() As System.Type
			Get
				Return _PropertyType
			End Get
		End Property
		Public Overrides ReadOnly Property ComponentType() As System.Type
			Get
				Return _ComponentType
			End Get
		End Property
	End Class	'Field_cust_PhoneNight_Descriptor
	''' <summary>
	''' Integer descriptor for cust_PhoneNightType, converted with CInt like the day code.
	''' </summary>
	Private Class Field_cust_PhoneNightType_Descriptor
		Inherits FieldPropertyDescriptor
		Sub New()
			MyBase.New("cust_PhoneNightType")
		End Sub
		Private _PropertyType As Type = GetType(Integer)
		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return DirectCast(component, Customer).cust_PhoneNightType
		End Function
		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			DirectCast(component, Customer).cust_PhoneNightType = CInt(Value)
		End Sub
		Public Overrides ReadOnly Property PropertyType() As System.Type
			Get
				Return _PropertyType
			End Get
		End Property
		Public Overrides ReadOnly Property ComponentType() As System.Type
			Get
				Return _ComponentType
			End Get
		End Property
	End Class	'Field_cust_PhoneNightType_Descriptor
	''' <summary>
	''' The only DateTime descriptor; SetValue uses CDate, so a date string is parsed before it is
	''' assigned.
	''' </summary>
	Private Class Field_cust_Created_Descriptor
		Inherits FieldPropertyDescriptor
		Sub New()
			MyBase.New("cust_Created")
		End Sub
		Private _PropertyType As Type = GetType(DateTime)
		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return DirectCast(component, Customer).cust_Created
		End Function
		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			DirectCast(component, Customer).cust_Created = CDate(Value)
		End Sub
		Public Overrides ReadOnly Property PropertyType() As System.Type
			Get
				Return _PropertyType
			End Get
		End Property
		Public Overrides ReadOnly Property ComponentType() As System.Type
			Get
				Return _ComponentType
			End Get
		End Property
	End Class	'Field_cust_Created_Descriptor
	''' <summary>
	''' Integer descriptor for cust_Version.
	''' </summary>
	Private Class Field_cust_Version_Descriptor
		Inherits FieldPropertyDescriptor
		Sub New()
			MyBase.New("cust_Version")
		End Sub
		Private _PropertyType As Type = GetType(Integer)
		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return DirectCast(component, Customer).cust_Version
		End Function
		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			DirectCast(component, Customer).cust_Version = CInt(Value)
		End Sub
		Public Overrides ReadOnly Property PropertyType() As System.Type
			Get
				Return _PropertyType
			End Get
		End Property
		Public Overrides ReadOnly Property ComponentType() As System.Type
			Get
				Return _ComponentType
			End Get
		End Property
	End Class	'Field_cust_Version_Descriptor

#End Region	'Evaluate Custom Attributes - Shared

#Region " Add Rule Delegates/Handlers "

	''' <summary>
	''' The default constructor. InitializeComponent runs before AddHandlers, which matches the
	''' order in the other two constructors.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()
		Me.InitializeComponent()
		Me.AddHandlers()
	End Sub

	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New(ByVal Container As System.ComponentModel.IContainer)
		MyBase.New()
		' Adding itself to the container means disposing the container also disposes this object.
		' A Nothing container throws here, before the handlers are attached.
		Container.Add(Me)
		Me.InitializeComponent()
		Me.AddHandlers()
	End Sub

#Region " Serialization - Deserialization "
	
	''' <summary>
	''' Protected Constructor for Serialization and MemberwiseClone Copy/Clone usage
	''' </summary>
	''' <param name="info"></param>
	''' <param name="context"></param>
	''' <remarks>
	'''   <list type="bullet">
	'''     <item>
	'''       Use this New((SerializationInfo info, StreamingContext context) base(info, context)
	'''       implementation rather than the... End Sub "Meets ISerializable"
	'''       because we want the default deserialization pattern
	'''     </item>
	'''     <item>
	'''       This is mainly used for the MemberwiseClone Copy/Clone method.
	'''     </item>
	'''   </list></remarks>
	Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
		' Base deserialization runs first. The handlers are then attached again so that a
		' deserialized or cloned instance responds to events the same way a new one does.
		MyBase.New(info, context)
		Me.InitializeComponent()
		Me.AddHandlers()
	End Sub

#End Region		'Serialization - Deserialization			

	''' <summary>
	''' Every constructor calls this once, so each instance gets exactly one subscription to each
	''' event.
	''' </summary>
	Private Sub AddHandlers()
		'Add any other Initialization Code
		AddHandler CheckRulesOnCurrentRow, AddressOf Customer_CheckRulesOnCurrentRow
		' Attaches the default-value handler to the base SetDefaultValues event.
		AddHandler SetDefaultValues, AddressOf Customer_SetDefaultValues
	End Sub

	''' <summary>
	''' Runs when the base raises CheckRulesOnCurrentRow. Field rules go here and report failures
	''' through the AddBrokenRule helpers. With the body empty, this handler flags nothing.
	''' </summary>
	Private Sub Customer_CheckRulesOnCurrentRow(ByVal e As CheckRulesEventArgs)

	End Sub	

	''' <summary>
	''' Handles SetDefaultValues. With the body empty, no field receives a default from this class.
	''' </summary>
	Private Sub Customer_SetDefaultValues()
	End Sub		
	
#End Region	'Add Rule Delegates/Handlers

End Class	' Customer
