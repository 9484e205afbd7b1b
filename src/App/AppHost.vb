Imports CydeDor
Namespace Global.App
    ''' <summary>The host objects of the My namespace, for the callers that reach them through App.</summary>
    Friend Module AppHost
        Friend ReadOnly Property Computer As Microsoft.VisualBasic.Devices.Computer
            Get
                Return My.Computer
            End Get
        End Property

        ''' <summary>The application object; its Info holds product name and version.</summary>
        Friend ReadOnly Property AssemblyInfo As Microsoft.VisualBasic.ApplicationServices.ApplicationBase
            Get
                Return My.Application
            End Get
        End Property
    End Module
End Namespace
