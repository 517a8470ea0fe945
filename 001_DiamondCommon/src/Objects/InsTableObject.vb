' Adds three nullable dates to InsObject and keeps them non-null in memory by using a sentinel
' date as their default. While the object is written, the serialization callbacks swap that
' sentinel for Nothing, so the dates are left out of data-contract output. The callbacks then put
' the sentinel back after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class InsTableObject
        Inherits InsObject
        Implements Interfaces.IInsTableObject

       ''' <summary>
       ''' This sentinel date literal is the in-memory value meaning no date; every callback below
       ''' compares against, or restores, this exact literal.
       ''' </summary>
       <DataField("added_date", True)> _
       <DataMember(Name:="AddedDate", EmitDefaultValue:=False)> _
       Protected m_AddedDate As Nullable(Of Date) = #1/1/1800#

       <DataField("pcadded_date", True)> _
       <DataMember(Name:="PCAdded_Date", EmitDefaultValue:=False)> _
       Protected m_pcAddedDate As Nullable(Of Date) = #1/1/1800#

       <DataField("last_modified_date")> _
       <DataMember(Name:="LastModifiedDate", EmitDefaultValue:=False)> _
       Protected m_LastModifiedDate As Nullable(Of Date) = #1/1/1800#


       Public Property AddedDate() As Nullable(Of Date) Implements Interfaces.IInsTableObject.AddedDate  'Nullable from XAS
          Get
             Return m_AddedDate
          End Get
          Set(ByVal Value As Nullable(Of Date))
             SetFieldValue(m_AddedDate, Value, "AddedDate", False)
          End Set
       End Property

       Public Property PCAddedDate() As Nullable(Of Date) Implements Interfaces.IInsTableObject.PCAddedDate
          Get
             Return m_pcAddedDate
          End Get
          Set(ByVal Value As Nullable(Of Date))
             SetFieldValue(m_pcAddedDate, Value, "PCAddedDate", False)
          End Set
       End Property

       Public Property LastModifiedDate() As Nullable(Of Date) Implements Interfaces.IInsTableObject.LastModifiedDate
          Get
             Return m_LastModifiedDate
          End Get
          Set(ByVal Value As Nullable(Of Date))
             SetFieldValue(m_LastModifiedDate, Value, "LastModifiedDate", False)
          End Set
      End Property

      'A zero date entered by the user is converted to no value.
      <System.Runtime.Serialization.OnSerializing()> _
       Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

         ' Comparing a Nullable that is already Nothing yields Nothing, which If treats as False,
         ' so an empty date stays empty; only a field equal to the sentinel is cleared.
         If m_AddedDate = #1/1/1800# Then
            m_AddedDate = Nothing
         End If

         If m_pcAddedDate = #1/1/1800# Then
            m_pcAddedDate = Nothing
         End If

         If m_LastModifiedDate = #1/1/1800# Then
            m_LastModifiedDate = Nothing
         End If

      End Sub

      ''' <summary>
      ''' Runs after writing and restores the sentinel, so serializing leaves the in-memory dates as
      ''' they were before OnSerializingMethod ran.
      ''' </summary>
      <System.Runtime.Serialization.OnSerialized()> _
      Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

         If Not m_AddedDate.HasValue Then
            m_AddedDate = #1/1/1800#
         End If

         If Not m_pcAddedDate.HasValue Then
            m_pcAddedDate = #1/1/1800#
         End If

         If Not m_LastModifiedDate.HasValue Then
            m_LastModifiedDate = #1/1/1800#
         End If

      End Sub

      ''' <summary>
      ''' Dates missing from the incoming data arrive as Nothing, because the data-contract
      ''' serializer skips field initializers, so the sentinel is restored here as well.
      ''' </summary>
      <System.Runtime.Serialization.OnDeserialized()> _
      Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

         If Not m_AddedDate.HasValue Then
            m_AddedDate = #1/1/1800#
         End If

         If Not m_pcAddedDate.HasValue Then
            m_pcAddedDate = #1/1/1800#
         End If

         If Not m_LastModifiedDate.HasValue Then
            m_LastModifiedDate = #1/1/1800#
         End If

      End Sub

   End Class
End Namespace
