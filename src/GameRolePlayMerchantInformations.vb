Imports System.Collections.Generic

Public Class GameRolePlayMerchantInformations
        Inherits GameRolePlayNamedActorInformations

        Public Shadows Property ProtocolID As Integer

        Public sellType As UInteger

        ''' <summary>
        ''' options may be Nothing or empty; check it before iterating. name is inherited.
        ''' </summary>
        Public options As List(Of HumanOption)

    End Class
