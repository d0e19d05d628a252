' Stand-in for Superpro, the wrapper of the dongle (hardware protection key) API.
' Stand-alone licences (route 0) need the key on this machine, network licences (routes 1
' and 2) a key server on the network. This system has neither a key driver nor a key server,
' so no key is ever found, nothing can be read from one and no licence is held.

''' <summary>
''' Dongle API object (one per program, oSuperPro).
''' </summary>
Public Class Superpro

    Public Const SP_SUCCESS As Integer = 0
    Public Const SP_UNIT_NOT_FOUND As Integer = 3

    ''' <summary>
    ''' Looks for a key: on this machine, or with Network True on a key server (which then
    ''' hands out one licence). Returns SP_SUCCESS or SP_UNIT_NOT_FOUND.
    ''' </summary>
    Public Function FindFirstUnit(ByVal Network As Boolean) As Integer
        Return SP_UNIT_NOT_FOUND
    End Function

    ''' <summary>
    ''' Reads the word at Address of the key found by FindFirstUnit.
    ''' </summary>
    Public Function Read(ByVal Address As Integer, ByRef Data As Integer) As Integer
        Data = 0
        Return SP_UNIT_NOT_FOUND
    End Function

    ''' <summary>
    ''' Gives a network licence back to the key server.
    ''' </summary>
    Public Function ReleaseLicense() As Integer
        Return SP_UNIT_NOT_FOUND
    End Function

End Class
