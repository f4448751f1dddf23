Module Example
    
    ''' <summary>
    ''' Sends the sample message through the messaging service and prints the reply. The service
    ''' address comes from the settings, or from the first argument when one is given.
    ''' </summary>
    Sub Main(ByVal args() As String)
        Dim client As New VisualBasic.MIREVOCloud.MireVoClientLibraryCommunicator_v3()
        If (args.Length > 0) Then
            client.Url = args(0)
        End If
        ' Arguments bind by position, so each value must line up with the parameter order.
        System.Console.WriteLine(client.setMessage("YOUR_API_KEY",
            "YOUR_API_USER", "YOUR_API_PASSWORD", "SMS", "NONE",
            "20180608 083000", "55550100", "", "Hola, este es un correo de parte de Ejemplo Soluciones por REST.",
            0, "", "", "", "",
            "YOUR_APP_ID", "PerPersona", "00000000-0000-0000-0000-000000000000"))
    End Sub
End Module
