' Part of the stand-in for the business services assembly Diamond.Services (the larger program's
' server, not rebuilt here): rating and issuing a policy image, and the small save and load of an
' image's detail objects, kept in memory for the process.
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Messages.PolicyService
Imports PolicyObjects = Diamond.Common.Objects.Policy

Public Class PolicyService
    Implements IDisposable

    ''' <summary>The saved detail objects by type, policy, image and parent numbers.</summary>
    Private Shared ReadOnly m_Saved As New Dictionary(Of String, InsCollection(Of InsObject))

    ''' <summary>Rates the image it gets and sends it back.</summary>
    Public Function Rate(ByVal request As Rate.Request) As Rate.Response
        Dim response As New Rate.Response
        If Not ServiceCall.IsAuthorized(response.DiamondValidation) Then Return response
        RateImage(request.RequestData.PolicyImage)
        response.ResponseData.PolicyImage = request.RequestData.PolicyImage
        response.ResponseData.Success = True
        Return response
    End Function

    ''' <summary>Rates the image first when asked; an image without premium is not issued.</summary>
    Public Function Issue(ByVal request As Issue.Request) As Issue.Response
        Dim response As New Issue.Response
        If Not ServiceCall.IsAuthorized(response.DiamondValidation) Then Return response
        Dim image = request.RequestData.PolicyImage
        If request.RequestData.Rate Then RateImage(image)
        If image.FullTermPremium > 0 Then
            response.ResponseData.OperationSuccessful = True
        Else
            response.DiamondValidation.AddError("The image has no premium; rate it before issuing.")
        End If
        Return response
    End Function

    ''' <summary>Keeps the objects as the image's, in place of those saved before under the same key.</summary>
    Public Function SmallSave(ByVal request As SmallSave.Request) As SmallSave.Response
        Dim response As New SmallSave.Response
        If Not ServiceCall.IsAuthorized(response.DiamondValidation) Then Return response
        With request.RequestData
            Dim saved As New InsCollection(Of InsObject)
            For Each item As InsObject In .InsObjects
                Dim detail = DirectCast(item, Interfaces.IInsPolicyObject)
                detail.PolicyId = .ProcessingData.PolicyId
                detail.PolicyImageNum = .ProcessingData.PolicyImageNum
                saved.Add(item)
            Next
            SyncLock m_Saved
                m_Saved(Key(.TypeAssemblyQualifiedName, .ProcessingData, .ParentDataValues)) = saved
            End SyncLock
            response.ResponseData.InsObjects = saved
            response.ResponseData.OperationSuccessful = True
        End With
        Return response
    End Function

    ''' <summary>The objects saved under the request's key; none when nothing was saved.</summary>
    Public Function SmallLoad(ByVal request As SmallLoad.Request) As SmallLoad.Response
        Dim response As New SmallLoad.Response
        If Not ServiceCall.IsAuthorized(response.DiamondValidation) Then Return response
        Dim saved As InsCollection(Of InsObject) = Nothing
        With request.RequestData
            SyncLock m_Saved
                m_Saved.TryGetValue(Key(.TypeAssemblyQualifiedName, .ProcessingData, .ParentDataValues), saved)
            End SyncLock
        End With
        response.ResponseData.InsObjects = If(saved, New InsCollection(Of InsObject))
        Return response
    End Function

    ''' <summary>The image's full-term premium is the sum of its vehicles' coverage premiums.</summary>
    Private Shared Sub RateImage(ByVal image As PolicyObjects.Image)
        Dim premium As Decimal = 0
        If image.LOB IsNot Nothing Then
            For Each vehicle In image.LOB.RiskLevel.Vehicles
                premium += vehicle.Coverages.Sum(Function(c) c.FullTermPremium)
            Next
        End If
        image.FullTermPremium = premium
    End Sub

    Private Shared Function Key(ByVal typeName As String, ByVal data As Interfaces.ILoadProcessingData, ByVal parentDataValues As Integer()) As String
        Return String.Join("|", typeName, data.PolicyId, data.PolicyImageNum, String.Join(",", If(parentDataValues, New Integer() {})))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub

End Class
