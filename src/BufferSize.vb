''' <summary>
''' Enumeration that contains the two possible buffer sizes.
''' </summary>
Public Enum BufferSize
	''' <summary>Indicates that the small buffer should be used.</summary>
	Small = 1024
	''' <summary>Indicates that the large buffer should be used.</summary>
	Large = 1048576
End Enum
