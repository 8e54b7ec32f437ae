' Stand-in for the Aladdin HASP licence dongle API (Aladdin.HASP), for running and testing the add-in
' on machines without a dongle. No dongle is ever found: Login always refuses.
Namespace Aladdin.HASP

    Public Enum HaspStatus
        StatusOk = 0
        TooManyUsers = 18
        HaspNotFound = 7
    End Enum

    Public Class HaspFeature
        Public ReadOnly Feature As Integer

        Private Sub New(ByVal feature As Integer)
            Me.Feature = feature
        End Sub

        Public Shared Function FromFeature(ByVal feature As Integer) As HaspFeature
            Return New HaspFeature(feature)
        End Function
    End Class

    Public Class Hasp
        Public ReadOnly Feature As HaspFeature

        Public Sub New(ByVal feature As HaspFeature)
            Me.Feature = feature
        End Sub

        Public Function Login(ByVal vendorCode As String) As HaspStatus
            Return HaspStatus.HaspNotFound
        End Function

        Public Function Logout() As HaspStatus
            Return HaspStatus.HaspNotFound
        End Function
    End Class

End Namespace
