' Carries six integer values, each starting at 0, as a serializable data contract whose setters
' report changes through the inherited SetFieldValue. It has no serialization callbacks because
' plain integers need no translation between an empty value and Nothing.
Imports System.Runtime.Serialization
Namespace Objects.Policy
  <Serializable()>
  <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
  Public Class MaxCoverageNums
    Inherits InsObject

#Region " Data Elements "
    ''' <summary>
    ''' EmitDefaultValue False on all six members means zeros are left out of the output. Since 0 is
    ''' both the starting value and what an omitted field holds after reading, nothing is lost:
    ''' MaxCoverageNum 0 and MaxCoverageDetailNum 4 write only MaxCoverageDetailNum, and the copy
    ''' reads back 0 and 4.
    ''' </summary>
    <DataMember(Name:="MaxCoverageNum", EmitDefaultValue:=False)>
    Protected m_MaxCoverageNum As Integer = 0

    <DataMember(Name:="MaxCoverageDetailNum", EmitDefaultValue:=False)>
    Protected m_MaxCoverageDetailNum As Integer = 0

    <DataMember(Name:="MaxScheduledTextNum", EmitDefaultValue:=False)>
    Protected m_MaxScheduledTextNum As Integer = 0

    <DataMember(Name:="MaxCoverageAdditionalInfoNum", EmitDefaultValue:=False)>
    Protected m_MaxCoverageAdditionalInfoNum As Integer = 0

    <DataMember(Name:="MaxAdditionalInterestNum", EmitDefaultValue:=False)>
    Protected m_MaxAdditionalInterestNum As Integer = 0

    <DataMember(Name:="MaxScheduledCoverageNum", EmitDefaultValue:=False)>
    Protected m_MaxScheduledCoverageNum As Integer = 0

#End Region

#Region " Public Properties "

    ''' <summary>
    ''' Each setter passes the field, the new value, its data member name and True to SetFieldValue;
    ''' keep that name string in step with the DataMember Name when renaming.
    ''' </summary>
    Public Property MaxCoverageNum As Integer
      Get
        Return m_MaxCoverageNum
      End Get
      Set(value As Integer)
        SetFieldValue(m_MaxCoverageNum, value, "MaxCoverageNum", True)
      End Set
    End Property
    Public Property MaxCoverageDetailNum As Integer
      Get
        Return m_MaxCoverageDetailNum
      End Get
      Set(value As Integer)
        SetFieldValue(m_MaxCoverageDetailNum, value, "MaxCoverageDetailNum", True)
      End Set
    End Property
    Public Property MaxScheduledTextNum As Integer
      Get
        Return m_MaxScheduledTextNum
      End Get
      Set(value As Integer)
        SetFieldValue(m_MaxScheduledTextNum, value, "MaxScheduledTextNum", True)
      End Set
    End Property
    Public Property MaxCoverageAdditionalInfoNum As Integer
      Get
        Return m_MaxCoverageAdditionalInfoNum
      End Get
      Set(value As Integer)
        SetFieldValue(m_MaxCoverageAdditionalInfoNum, value, "MaxCoverageAdditionalInfoNum", True)
      End Set
    End Property
    Public Property MaxAdditionalInterestNum As Integer
      Get
        Return m_MaxAdditionalInterestNum
      End Get
      Set(value As Integer)
        SetFieldValue(m_MaxAdditionalInterestNum, value, "MaxAdditionalInterestNum", True)
      End Set
    End Property
    Public Property MaxScheduledCoverageNum As Integer
      Get
        Return m_MaxScheduledCoverageNum
      End Get
      Set(value As Integer)
        SetFieldValue(m_MaxScheduledCoverageNum, value, "MaxScheduledCoverageNum", True)
      End Set
    End Property
#End Region

  End Class
End Namespace
