' Contracts for loading spreadsheet templates at a given level. The request carries one enum
' value, and the reply carries an InsCollection of SpreadsheetLink. The reply's getter creates the
' collection on demand, so readers never get Nothing from the property.
Imports Diamond.Common.Objects

Imports System.ServiceModel
Imports System.Runtime.Serialization


Namespace UtilityService.LoadSpreadsheetTemplates

	<DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A level equal to the enum's zero value is omitted and read back as that same value.
        ''' </summary>
        <DataMember(Name:="SpreadsheetLevel", EmitDefaultValue:=False)> _
        Private m_SpreadsheetLevel As Enums.SpreadsheetLevelType

        Public Property SpreadsheetLevel As Enums.SpreadsheetLevelType
            Get
                Return m_SpreadsheetLevel
            End Get
            Set(value As Enums.SpreadsheetLevelType)
                m_SpreadsheetLevel = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="SpreadsheetTemplates", EmitDefaultValue:=False)> _
        Private m_SpreadsheetTemplates As InsCollection(Of SpreadsheetLink)

        Public Property SpreadsheetTemplates As InsCollection(Of SpreadsheetLink)
            Get
                ' The collection is created on first read, so callers can add to it without a null
                ' check. The serializer writes the field, so a list that was never read is
                ' omitted, while one that was read is sent even when empty. On the receiving side,
                ' a missing element leaves the field Nothing until the first read.
                If m_SpreadsheetTemplates Is Nothing Then m_SpreadsheetTemplates = New InsCollection(Of SpreadsheetLink)
                Return m_SpreadsheetTemplates
            End Get
            Set(value As InsCollection(Of SpreadsheetLink))
                m_SpreadsheetTemplates = value
            End Set
        End Property

	End Class

	<MessageContract(WrapperName:="LoadSpreadsheetTemplates.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="LoadSpreadsheetTemplates.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
