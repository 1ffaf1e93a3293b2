''' <summary>
''' Enumeration that contains the operation to be performed.
''' </summary>
Public Enum EventOperation
	''' <summary>Indicates encoding.</summary>
	Encode = 0
	''' <summary>Indicates decoding.</summary>
	Decode = 1
	''' <summary>Indicates a CRC32 calculation.</summary>
	CRC32 = 3
End Enum
