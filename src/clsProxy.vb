Public Class clsProxy
    'the proxy to reach the update server through, from the ProxyAddress setting; none when it is empty
    Public strProxyAddress As String = My.Settings.ProxyAddress
    Public enabledProxy As Boolean = strProxyAddress <> ""
End Class
