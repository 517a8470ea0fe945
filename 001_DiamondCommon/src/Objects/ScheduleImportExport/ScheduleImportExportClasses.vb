' Describes how a schedule import or export is configured and what one import produced. An
' ImportExportConfig is filled by calling its Add methods. Each call appends one ImportExportField
' to Fields, so the list keeps the order in which fields were added. Which Add method builds a
' field decides which flags and code ids it carries, and HasLookupValues and
' StaticDataContainerName are computed from those flags and ids. ImportResult gathers the items
' added, updated and deleted by one import along with a DiamondValidation, plus an optional file
' name and file bytes.
Namespace Objects.ScheduleImportExport
Public Class ImportResult
    ''' <summary>
    ''' The three item collections start as empty lists and Validation as a new DiamondValidation,
    ''' so a fresh result can be enumerated without Nothing checks. FileName and FileData stay
    ''' Nothing until assigned.
    ''' </summary>
    Public Sub New(ByVal iet As Common.Enums.ScheduleImportExport.ImportExportType)
        ImportExportType = iet
        ItemsAdded = New List(Of InsObject)
        ItemsDeleted = New List(Of InsObject)
        ItemsUpdated = New List(Of InsObject)
        Validation = New DiamondValidation
    End Sub

    Public Property ImportExportType As Common.Enums.ScheduleImportExport.ImportExportType
    ''' <summary>
    ''' These are typed IEnumerable, so a caller may replace the starting list with any sequence.
    ''' </summary>
    Public Property ItemsAdded As IEnumerable(Of InsObject)
    Public Property ItemsUpdated As IEnumerable(Of InsObject)
    Public Property ItemsDeleted As IEnumerable(Of InsObject)
    Public Property Validation As DiamondValidation

    Public Property FileName As String
    Public Property FileData As Byte()
End Class

Public Class ImportExportConfig
    Public Sub New(ByVal importExportType As Common.Enums.ScheduleImportExport.ImportExportType)
        Me.ImportExportType = importExportType
        ' Fields starts empty and the Add methods only append to it. Nothing removes or
        ' deduplicates entries, so adding the same field twice gives two entries.
        Fields = New List(Of ImportExportField)
    End Sub


    Public Property ImportExportType As Common.Enums.ScheduleImportExport.ImportExportType
    Public Property Fields As List(Of ImportExportField)
    ''' <summary>
    ''' No method in this class sets this flag. Adding key fields through AddField leaves it False
    ''' unless it is assigned separately.
    ''' </summary>
    Public Property HasMultipleKeyFields As Boolean

    ''' <summary>
    ''' ID of the parent coverage to display on Coverage schedule imports.
    ''' </summary>
    Public Property UICoverageScheduledCoverageParentTypeId As Integer

    Public Overloads Sub AddField(ByVal description As String, ByVal dataField As String, ByVal dataTypeId As Integer)
        ' Forwards with isKeyValue False, so fields added this way are never keys.
        AddField(description, dataField, dataTypeId, False)
    End Sub

    ''' <summary>
    ''' StaticDataType and CollectionName stay Nothing here, so HasLookupValues is False for fields
    ''' built by this overload.
    ''' </summary>
    Public Overloads Sub AddField(ByVal description As String, ByVal dataField As String, ByVal dataTypeId As Integer, ByVal isKeyValue As Boolean)
        Dim newField = New ImportExportField
        newField.Description = description
        newField.DataField = dataField
        newField.DataTypeId = dataTypeId
        newField.IsKeyValue = isKeyValue
        Fields.Add(newField)
    End Sub

    Public Overloads Sub AddField(ByVal description As String, ByVal dataField As String, ByVal dataTypeId As Integer, ByVal isKeyValue As Boolean, ByVal staticDataType As String, ByVal collectionName As String)
        Dim newField = New ImportExportField
        newField.Description = description
        newField.DataField = dataField
        newField.DataTypeId = dataTypeId
        newField.IsKeyValue = isKeyValue
        newField.StaticDataType = staticDataType
        newField.CollectionName = collectionName
        Fields.Add(newField)
    End Sub

    ''' <summary>
    ''' Resolves to the isEnum overload, not the key overload, because its trailing parameters are
    ''' String, String, Boolean rather than Boolean, String, String. Fields added this way are
    ''' non-enum and non-key.
    ''' </summary>
    Public Overloads Sub AddField(ByVal description As String, ByVal dataField As String, ByVal dataTypeId As Integer, ByVal staticDataType As String, ByVal collectionName As String)
        AddField(description, dataField, dataTypeId, staticDataType, collectionName, False)
    End Sub

    Public Overloads Sub AddField(ByVal description As String, ByVal dataField As String, ByVal dataTypeId As Integer, ByVal staticDataType As String, ByVal collectionName As String, ByVal isEnum As Boolean)
        Dim newField = New ImportExportField
        newField.Description = description
        newField.DataField = dataField
        newField.DataTypeId = dataTypeId
        newField.StaticDataType = staticDataType
        newField.CollectionName = collectionName
        newField.IsEnum = isEnum
        Fields.Add(newField)
    End Sub

    ''' <summary>
    ''' Sets StaticDataType to ParentRiskString, so HasLookupValues is True whenever collectionName
    ''' is non-empty. Because no coverage code id is set, StaticDataContainerName is just
    ''' collectionName.
    ''' </summary>
    Public Sub AddParentKeyField(ByVal description As String, ByVal dataField As String, ByVal dataTypeId As Integer, ByVal collectionName As String)
        Dim newField = New ImportExportField
        newField.Description = description
        newField.DataField = dataField
        newField.DataTypeId = dataTypeId
        newField.CollectionName = collectionName
        newField.StaticDataType = Constants.ParentRiskString
        newField.IsParentKey = True
        Fields.Add(newField)
    End Sub


    ''' <summary>
    ''' Sets only a description and a base coverage code. DataField stays Nothing and
    ''' IsCoverageDetailField stays False, which is what separates these fields from the detail
    ''' variant.
    ''' </summary>
    Public Sub AddBaseCoverageField(ByVal description As String, ByVal baseCoverageCodeId As Integer)
        Dim field = New ImportExportField
        field.Description = description
        field.BaseCoverageCodeId = baseCoverageCodeId
        Fields.Add(field)
    End Sub

    ''' <summary>
    ''' For base coverage detail fields have no static data and are not enums
    ''' </summary>
    ''' <param name="description"></param>
    ''' <param name="baseCoverageCodeId"></param>
    ''' <param name="dataField"></param>
    ''' <param name="dataTypeId"></param>
    Public Sub AddBaseCoverageDetailField(ByVal description As String, ByVal baseCoverageCodeId As Integer, ByVal dataField As String, ByVal dataTypeId As Integer)
        ' Passing String.Empty for both lookup values makes HasLookupValues False for these
        ' fields.
        AddBaseCoverageDetailField(description, baseCoverageCodeId, dataField, dataTypeId, String.Empty, String.Empty)
    End Sub

    ''' <summary>
    ''' for base coverage detail with static data
    ''' </summary>
    ''' <param name="description"></param>
    ''' <param name="baseCoverageCodeId"></param>
    ''' <param name="dataField"></param>
    ''' <param name="dataTypeId"></param>
    ''' <param name="staticDataType"></param>
    ''' <param name="collectionName"></param>
    Public Sub AddBaseCoverageDetailField(ByVal description As String, ByVal baseCoverageCodeId As Integer, ByVal dataField As String, ByVal dataTypeId As Integer, ByVal staticDataType As String, ByVal collectionName As String)
        Dim field = New ImportExportField
        field.Description = description
        field.BaseCoverageCodeId = baseCoverageCodeId
        field.DataField = dataField
        field.DataTypeId = dataTypeId
        field.StaticDataType = staticDataType
        field.CollectionName = collectionName
        ' A detail field keeps both the code id and a DataField. Its StaticDataContainerName gets
        ' a BCC suffix, so collection "Limits" with code 12 gives "Limits-BCC12".
        field.IsCoverageDetailField = True
        Fields.Add(field)
    End Sub


    ''' <summary>
    ''' Mirrors AddBaseCoverageField but sets CoverageCodeId. DataField stays Nothing and
    ''' IsCoverageDetailField stays False.
    ''' </summary>
    Public Sub AddCoverageField(ByVal description As String, ByVal coverageCodeId As Integer)
        Dim field = New ImportExportField
        field.Description = description
        field.CoverageCodeId = coverageCodeId
        Fields.Add(field)
    End Sub

    Public Sub AddCoverageDetailField(ByVal description As String, ByVal coverageCodeId As Integer, ByVal dataField As String, ByVal dataTypeId As Integer)
        AddCoverageDetailField(description, coverageCodeId, dataField, dataTypeId, String.Empty, String.Empty)
    End Sub

    ''' <summary>
    ''' Same as the base coverage detail overload but keyed by CoverageCodeId, which gives a CC
    ''' suffix. For example, "Deductibles" with code 7 gives "Deductibles-CC7".
    ''' </summary>
    Public Sub AddCoverageDetailField(ByVal description As String, ByVal coverageCodeId As Integer, ByVal dataField As String, ByVal dataTypeId As Integer, ByVal staticDataType As String, ByVal collectionName As String)
        Dim field = New ImportExportField
        field.Description = description
        field.CoverageCodeId = coverageCodeId
        field.DataField = dataField
        field.DataTypeId = dataTypeId
        field.StaticDataType = staticDataType
        field.CollectionName = collectionName
        field.IsCoverageDetailField = True
        Fields.Add(field)
    End Sub

End Class

Public Class ImportExportField
    Public Property Description As String
    Public Property DataField As String
    Public Property DataTypeId As Integer
    Public Property StaticDataType As String
    Public Property CollectionName As String
    ''' <summary>
    ''' None of the Add methods set RequiredField, so it stays False unless assigned directly.
    ''' </summary>
    Public Property RequiredField As Boolean
    Public Property IsKeyValue As Boolean
    Public Property IsParentKey As Boolean
    Public Property IsEnum As Boolean

    Public Property BaseCoverageCodeId As Integer
    Public Property CoverageCodeId As Integer
    Public Property IsCoverageDetailField As Boolean

    Public ReadOnly Property HasLookupValues As Boolean
        Get
            ' Both values must be non-empty. A whitespace-only string still counts as present.
            Return Not String.IsNullOrEmpty(StaticDataType) AndAlso Not String.IsNullOrEmpty(CollectionName)
        End Get
    End Property

    Public ReadOnly Property StaticDataContainerName As String
        Get
            ' A positive base coverage code wins even when CoverageCodeId is also positive, and
            ' ids of zero or less fall through. For example, collection "Limits" with
            ' BaseCoverageCodeId 0 and CoverageCodeId 5 gives "Limits-CC5". If CollectionName is
            ' Nothing, the formatted branches still return a suffix such as "-BCC3", while the
            ' last branch returns Nothing.
            If Me.BaseCoverageCodeId > 0 Then
                Return String.Format("{0}-BCC{1}", Me.CollectionName, Me.BaseCoverageCodeId)
            ElseIf Me.CoverageCodeId > 0 Then
                Return String.Format("{0}-CC{1}", Me.CollectionName, Me.CoverageCodeId)
            Else
                Return CollectionName
            End If
        End Get
    End Property
End Class
End Namespace
