' Carries the clear-system-data reply, adding one string array of policy numbers to the members
' ResponseDataBase supplies. Three serialization hooks keep an empty array off the wire without
' handing Nothing to callers. Before writing, an empty array becomes Nothing, which
' EmitDefaultValue False leaves out. After writing on the sender, and after reading on the
' receiver, a Nothing field becomes a zero-length array.
Imports System.Runtime.Serialization

Namespace StaticDataManager.ClearSystemData

    ''' ------------------------------------------------------------------------
    ''' <summary>
    ''' DO NOT MODIFY.  This code is auto-generated.  If modifications/extensions
    ''' are required, add code to subclasses.
    ''' </summary>
    ''' ------------------------------------------------------------------------
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' ------------------------------------------------------------------------
        ''' <summary>Data member that contains the PolicyNumbers</summary>
        ''' ------------------------------------------------------------------------
        <DataMember(Name:="PolicyNumbers", EmitDefaultValue:=False)> Private m_PolicyNumbers As [String]()


        ''' <summary>
        ''' The getter returns the array itself, so a change to an element changes the message. A
        ''' caller may set Nothing, and the next serialization replaces it with an empty array.
        ''' </summary>
        Public Property PolicyNumbers() As [String]()
            Get
                Return m_PolicyNumbers
            End Get
            Set(ByVal value As [String]())
                m_PolicyNumbers = value
            End Set
        End Property

#Region " Serialization / Deserialization Event Handling "

#Region " OnSerializing "

        ''' ------------------------------------------------------------------------
        ''' <summary>
        ''' Empty serialized empty arrays
        ''' </summary>
        ''' ------------------------------------------------------------------------
        <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Example: a length-0 array is set to Nothing and omitted from the message, while an
            ' array with 2 entries is written unchanged.
            If m_PolicyNumbers IsNot Nothing AndAlso m_PolicyNumbers.Count = 0 Then
                m_PolicyNumbers = Nothing
            End If
        End Sub

#End Region

#Region " OnSerialized "

        ''' ------------------------------------------------------------------------
        ''' <summary>
        ''' Recreate empty arrays
        ''' </summary>
        ''' ------------------------------------------------------------------------
        <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Undoes the swap above on the sender, so that object keeps an empty array rather than
            ' Nothing after it is written.
            If m_PolicyNumbers Is Nothing Then
                m_PolicyNumbers = New String(-1) {}
            End If
        End Sub

#End Region

#Region " OnDeserialized "

        ''' ------------------------------------------------------------------------
        ''' <summary>
        ''' Recreate empty arrays
        ''' </summary>
        ''' ------------------------------------------------------------------------
        <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' An omitted element leaves the field at Nothing on the receiver; replacing it lets
            ' callers loop over the array without a null check.
            If m_PolicyNumbers Is Nothing Then
                m_PolicyNumbers = New String(-1) {}
            End If
        End Sub

#End Region
#End Region

    End Class

End Namespace
