''' <summary>
''' How outputs reach the internet (My.Settings.ProxyChoice).
''' </summary>
Public Enum ProxyChoice
    Auto = 0
    Manual = 1
    NoConnection = 2
End Enum

''' <summary>
''' ORCFile.DECStatus: 2 is the existing state (asset rating only, no consumption).
''' </summary>
Public Enum DECStates
    Existing = 2
End Enum
