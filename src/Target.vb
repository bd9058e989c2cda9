''' <summary>
''' Byte-backed enum; with no explicit values, Client, Server and ServerNoName get 0, 1 and 2.
''' </summary>
Public Enum Target As Byte
    Client
    Server
    ServerNoName
End Enum
