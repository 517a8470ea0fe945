' Defines the request and response contracts for the global additional interest list operations.
' Each operation is an outer class derived from ServiceBase, with a nested Request derived from
' RequestBase and a nested Response derived from ResponseBase. The three load operations return
' the same pair of members: a list of GAILListComplete and a list of GAILAddlLimitsInt. Save and
' SaveHistory take the same three inputs. Property names are the wire names, so renaming any
' DataMember property changes the message.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace GlobalAdditionalInterestListManagementService

#Region "CanDelete"
	<DataContract()>
	Public Class CanDelete
		Inherits ServiceBase

		<DataContract()>
		Public Class Request
			Inherits RequestBase

			<DataMember()>
			Public Property IdsForGloballyStoredLists() As Integer()

		End Class

		<DataContract()>
		Public Class Response
			Inherits ResponseBase

			''' <summary>
			''' Only totals come back, as four independent counts with no per-list detail. Any count
			''' the service leaves unset arrives as 0.
			''' </summary>
			<DataMember()>
			Public Property CountOfAgenciesLockedByCurrentUser() As Integer

			<DataMember()>
			Public Property CountOfListsWithNoAgency() As Integer

			<DataMember()>
			Public Property CountOfListsForAgenciesLockedByAnotherUser() As Integer

			<DataMember()>
			Public Property CountOfListsForAgenciesNotLockedByAnyUser() As Integer

		End Class
	End Class
#End Region

#Region "CanEdit"
    ''' <summary>
    ''' This Request returns whether the current person with the UserName passed into the request can edit the system of a given list
    ''' loaded from an IdsForGloballyStoredLists.
    ''' </summary>
    <DataContract()>
    Public Class CanEdit
        Inherits ServiceBase

        <DataContract()>
        Public Class Request
            Inherits RequestBase

            ''' <summary>
            ''' Named GlobalStoredListIds here but IdsForGloballyStoredLists in CanDelete.Request,
            ''' so the member name cannot be reused between the two messages.
            ''' </summary>
            <DataMember()>
            Public Property GlobalStoredListIds() As Integer()
        End Class

        <DataContract()>
        Public Class Response
            Inherits ResponseBase

            ''' <summary>
            ''' An array of the generic Utility.EventArgs built with Integer and Boolean. It is
            ''' Nothing if the service does not set it.
            ''' </summary>
            <DataMember()>
            Public Property CanEditBySystem() As Utility.EventArgs(Of Integer, Boolean)()
        End Class
    End Class
#End Region

#Region "Delete"
	<DataContract()>
	Public Class Delete
		Inherits ServiceBase

		<DataContract()>
		Public Class Request
			Inherits RequestBase

			<DataMember()>
			Public Property SystemKey() As Integer

			''' <summary>
			''' Spelled ListIDs, while Load.Request uses ListIds. The wire names differ by case and
			''' do not match across the two messages.
			''' </summary>
			<DataMember()>
			Public Property ListIDs() As Integer()
		End Class

		<DataContract()>
		Public Class Response
			Inherits ResponseBase

		End Class
	End Class
#End Region

#Region "Load"
	<DataContract()>
	Public Class Load
		Inherits ServiceBase

		<DataContract()>
		Public Class Request
			Inherits RequestBase

			<DataMember()>
			Public Property SystemKey() As Integer

			<DataMember()>
			Public Property ListIds() As Integer()

			''' <summary>
			''' Defaults to False when not sent. The response keeps a separate GlobalInterests
			''' member alongside GlobalLists.
			''' </summary>
			<DataMember()>
			Public Property IncludeGlobalInterests() As Boolean
		End Class

		<DataContract()>
		Public Class Response
			Inherits ResponseBase

			<DataMember()>
			Public Property GlobalLists() As List(Of Objects.GAILListComplete)

			<DataMember()>
			Public Property GlobalInterests() As List(Of Objects.GAILAddlLimitsInt)

		End Class
	End Class
#End Region

#Region "Load History Entries for given ChangeId"
	<DataContract()>
	Public Class LoadHistoryEntries
		Inherits ServiceBase

		<DataContract()>
		Public Class Request
			Inherits RequestBase

			''' <summary>
			''' Keyed by a Decimal rather than an Integer, so callers must pass the change id in
			''' that type.
			''' </summary>
			<DataMember()>
			Public Property ChangeId() As Decimal
		End Class

		<DataContract()>
		Public Class Response
			Inherits ResponseBase

			<DataMember()>
			Public Property GlobalLists() As List(Of Objects.GAILListComplete)

			<DataMember()>
			Public Property GlobalInterests() As List(Of Objects.GAILAddlLimitsInt)
		End Class
	End Class
#End Region

#Region "Load History Entries for list ids"
    <DataContract()>
    Public Class LoadHistoryEntriesForListId
        Inherits ServiceBase

        <DataContract()>
        Public Class Request
            Inherits RequestBase

            <DataMember()>
            Public Property ListIds() As Integer()
        End Class

        <DataContract()>
        Public Class Response
            Inherits ResponseBase

            <DataMember()>
            Public Property GlobalLists() As List(Of Objects.GAILListComplete)

            <DataMember()>
            Public Property GlobalInterests() As List(Of Objects.GAILAddlLimitsInt)
        End Class
    End Class
#End Region

#Region "Lookup"
	<DataContract()>
	Public Class Lookup
		Inherits ServiceBase

		<DataContract()>
		Public Class Request
			Inherits RequestBase

			<DataMember()>
			Public Property SystemKey() As Integer

			<DataMember()>
			Public Property ListId() As Integer

			''' <summary>
			''' Description and UseWildcard travel together, and UseWildcard is False unless the
			''' caller sets it.
			''' </summary>
			<DataMember()>
			Public Property Description() As String

			<DataMember()>
			Public Property UseWildcard As Boolean
		End Class

		<DataContract()>
		Public Class Response
			Inherits ResponseBase

			<DataMember()>
			Public Property Items() As List(Of Objects.GlobalAIListSearchListItem)

			''' <summary>
			''' Carried separately from Items, and nothing in this contract ties it to Items.Count.
			''' </summary>
			<DataMember()>
			Public Property ListRecordCount() As Integer

		End Class
	End Class
#End Region

#Region "Save"
	<DataContract()>
	Public Class Save
		Inherits ServiceBase

		<DataContract()>
		Public Class Request
			Inherits RequestBase

			<DataMember()>
			Public Property SystemKey() As Integer

			''' <summary>
			''' Sends a single GAILListComplete plus a GlobalInterests list, and receives one list
			''' back in GlobalList.
			''' </summary>
			<DataMember()>
			Public Property DefaultListToSave() As Objects.GAILListComplete

			<DataMember()>
			Public Property GlobalInterests() As List(Of Objects.GAILAddlLimitsInt)


		End Class

		<DataContract()>
		Public Class Response
			Inherits ResponseBase

			<DataMember()>
			Public Property GlobalList() As Objects.GAILListComplete
		End Class
	End Class
#End Region

#Region "SaveHistory"
	''' <summary>
	''' Registers GAILListComplete with the serializer so that it accepts that type wherever the
	''' contract declares a base of it. The same attribute is repeated on Request and Response.
	''' </summary>
	<KnownType(GetType(GAILListComplete))>
	<DataContract()>
	Public Class SaveHistory
		Inherits ServiceBase

		<KnownType(GetType(GAILListComplete))>
		<DataContract()>
		Public Class Request
			Inherits RequestBase

			<DataMember()>
			Public Property SystemKey() As Integer

			<DataMember()>
			Public Property DefaultListToSave() As Objects.GAILListComplete

			<DataMember()>
			Public Property GlobalInterests() As List(Of Objects.GAILAddlLimitsInt)

		End Class

		<KnownType(GetType(GAILListComplete))>
		<DataContract()>
		Public Class Response
			Inherits ResponseBase

			''' <summary>
			''' Named SavedCopy rather than GlobalList as in Save.Response, so code that handles
			''' both responses must read different members.
			''' </summary>
			<DataMember()>
			Public Property SavedCopy() As Objects.GAILListComplete
		End Class
	End Class
#End Region

End Namespace
