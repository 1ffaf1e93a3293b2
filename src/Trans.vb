' Builds a table that maps lookup keys to display texts for one chosen language, and answers
' lookups against it. The constructor picks a Load method by the language value. Each Load method
' fills the Translations dictionary through AddTranslation, and the helper variants AddTrans,
' AddToList and AddText all lead into that same method. GetTranslation looks a key up and falls
' back to the key itself; its overload then swaps placeholder pairs into the result.
' LanguageDefinition2CultureLanguage needs no instance and turns a language value into a culture
' name by the value's position in the enum.
Imports System.Runtime.CompilerServices

Partial Public NotInheritable Class Trans

#Region " LoadDE "
    ''' <summary>
    ''' Stops the JIT from inlining LoadDE, so it always runs as a separate method with its own
    ''' frame, however long its body grows.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Private Sub LoadDE()
        ' Each entry passes an encoded key and an encoded text through
        ' NativeLibraryLoader.DecodeBase64Text and stores the pair. AddTranslation assigns through
        ' the dictionary indexer, so a key that appears again further down replaces the earlier
        ' text instead of throwing, and the last occurrence wins. An entry whose stored text is
        ' empty still counts as untranslated, because GetTranslation then returns the key
        ' unchanged.
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TABJAEMARQBOAFMARQAtAFcAUgBPAE4ARwAtAFYARQBSAFMASQBPAE4A"), NativeLibraryLoader.DecodeBase64Text("RABpAGUAIABMAGkAegBlAG4AegBkAGEAdABlAGkAIABrAGEAbgBuACAAbgBpAGMAaAB0ACAAbQBpAHQAIABkAGkAZQBzAGUAcgAgAFAAcgBvAGcAcgBhAG0AbQB2AGUAcgBzAGkAbwBuACAAZwBlAGwAZQBzAGUAbgAgAHcAZQByAGQAZQBuAC4A"))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TABJAEMARQBOAFMARQAtAEYASQBMAEUALQBDAE8AUgBSAFUAUABUAA=="), NativeLibraryLoader.DecodeBase64Text(""))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("RABFAE0ATwAtAE8AUgBEAEUAUgA="), NativeLibraryLoader.DecodeBase64Text("RABpAGUAcwAgAGkAcwB0ACAAZQBpAG4AZQAgAEQARQBNAE8ALQBWAGUAcgBzAGkAbwBuAC4A"))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("UABSAE8ARABVAEMAVAA="), NativeLibraryLoader.DecodeBase64Text("UAByAG8AZAB1AGsAdAA="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("QwBPAE0AUABBAE4AWQA="), NativeLibraryLoader.DecodeBase64Text(""))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("QwBPAFAAWQBSAEkARwBIAFQA"), NativeLibraryLoader.DecodeBase64Text(""))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TABJAEMARQBOAFMARQAtAEQAQQBUAEEALQBGAE8AUgA="), NativeLibraryLoader.DecodeBase64Text("TABpAHoAZQBuAHoAZABhAHQAZQBuACAAZgD8AHIAIAAlAFAAUgBPAEQAVQBDAFQAXwBOAEEATQBFACUA"))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TABJAEMARQBOAFMARQBEAC0AVABPAA=="), NativeLibraryLoader.DecodeBase64Text("TABpAHoAZQBuAHMAaQBlAHIAdAAgAGEAbgA="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("RgBJAEwARQBTAC0ASABUAE0ATAA="), NativeLibraryLoader.DecodeBase64Text("SABUAE0ATAAtAEQAYQB0AGUAaQBlAG4A"))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("RgBJAEwARQBTAC0AQQBOAFkA"), NativeLibraryLoader.DecodeBase64Text("QQBsAGwAZQAgAEQAYQB0AGUAaQBlAG4A"))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("RgBJAEwARQBTAC0AVABFAFgAVAA="), NativeLibraryLoader.DecodeBase64Text(""))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TQBOAFUARgBJAEwARQA="), NativeLibraryLoader.DecodeBase64Text(""))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TQBOAFUARgBJAEwARQBMAEEATgBHAFUAQQBHAEUA"), NativeLibraryLoader.DecodeBase64Text(""))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TQBOAFUARgBJAEwARQBFAFgASQBUAA=="), NativeLibraryLoader.DecodeBase64Text("JgBCAGUAZQBuAGQAZQBuAA=="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("VABBAEIAUABHAEUATQBBAEkATABTAEUAVABUAEkATgBHAFMA"), NativeLibraryLoader.DecodeBase64Text("RQBtAGEAaQBsAC0ARQBpAG4AcwB0AGUAbABsAHUAbgBnAGUAbgA="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TABCAEwASABUAE0ATAA="), NativeLibraryLoader.DecodeBase64Text("JgBIAFQATQBMAC0ARABhAHQAZQBpAA=="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TABCAEwAVABFAFgAVAA="), NativeLibraryLoader.DecodeBase64Text("JgBUAGUAeAB0AC0ARABhAHQAZQBpAA=="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TABCAEwAUwBVAEIAUwBDAFIASQBCAEUAUgBMAEkAUwBUAA=="), NativeLibraryLoader.DecodeBase64Text("JgBBAGIAbwAtAEQAYQB0AGUAaQA="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TABCAEwAUwBFAE4ARABFAFIA"), NativeLibraryLoader.DecodeBase64Text("QQBiACYAcwBlAG4AZABlAHIALQBBAGQAcgBlAHMAcwBlAA=="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TABCAEwAUgBFAFAATABZAFQATwA="), NativeLibraryLoader.DecodeBase64Text("QQBuAHQAJgB3AG8AcgB0AC0AQQBkAHIAZQBzAHMAZQA="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TABCAEwAUwBVAEIASgBFAEMAVAA="), NativeLibraryLoader.DecodeBase64Text(""))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TABCAEwAQQBUAFQAQQBDAEgATQBFAE4AVABTAA=="), NativeLibraryLoader.DecodeBase64Text(""))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TABCAEwAVQBTAEUAQgBDAEMA"), NativeLibraryLoader.DecodeBase64Text("QgAmAEMAQwA="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TABCAEwAVQBTAEUAQgBDAEMAMgA="), NativeLibraryLoader.DecodeBase64Text("RQAtAE0AYQBpAGwALQBBAGQAcgBlAHMAcwBlAG4A"))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("QQBUAFQAQQBDAEgATQBFAE4AVABTAC0ATgBPAFQALQBGAE8AVQBOAEQA"), NativeLibraryLoader.DecodeBase64Text("RABpAGUAIABmAG8AbABnAGUAbgBkAGUAbgAgAEEAbgBoAOQAbgBnAGUAIAB3AHUAcgBkAGUAbgAgAG4AaQBjAGgAdAAgAGcAZQBmAHUAbgBkAGUAbgA6AA=="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TQBOAFUAQwBSAEUAQQBUAEUAVABFAFgAVABGAFIATwBNAEgAVABNAEwA"), NativeLibraryLoader.DecodeBase64Text(""))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("RgBJAEwARQAtAEEATABSAEUAQQBEAFkALQBFAFgASQBTAFQAUwAtAE8AVgBFAFIAVwBSAEkAVABFAA=="), NativeLibraryLoader.DecodeBase64Text("RABpAGUAIABEAGEAdABlAGkAIAAnACUARgBJAEwARQBOAEEATQBFACUAJwAgAGUAeABpAHMAdABpAGUAcgB0ACAAYgBlAHIAZQBpAHQAcwAuAFwAbgBXAG8AbABsAGUAbgAgAFMAaQBlACAAcwBpAGUAIAD8AGIAZQByAHMAYwBoAHIAZQBpAGIAZQBuAD8A"))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TQBOAFUARQBEAEkAVAA="), NativeLibraryLoader.DecodeBase64Text("JgBCAGUAYQByAGIAZQBpAHQAZQBuAA=="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("RgBJAEwARQAtAE4ATwBUAC0ARgBPAFUATgBEAA=="), NativeLibraryLoader.DecodeBase64Text("RABpAGUAIABEAGEAdABlAGkAIAAnACUARgBJAEwARQBOAEEATQBFACUAJwAgAGsAbwBuAG4AdABlACAAbgBpAGMAaAB0ACAAZwBlAGYAdQBuAGQAZQBuACAAdwBlAHIAZABlAG4ALgA="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("VABBAEIAUABHAFMATQBUAFAAUwBFAFQAVABJAE4ARwBTAA=="), NativeLibraryLoader.DecodeBase64Text("UwBNAFQAUAAtAEUAaQBuAHMAdABlAGwAbAB1AG4AZwBlAG4A"))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TABCAEwAUwBNAFQAUABTAEUAUgBWAEUAUgA="), NativeLibraryLoader.DecodeBase64Text("JgBTAGUAcgB2AGUAcgA="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TABCAEwAUwBNAFQAUABQAE8AUgBUAA=="), NativeLibraryLoader.DecodeBase64Text("JgBQAG8AcgB0AA=="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TABCAEwAUwBNAFQAUABVAFMARQBSAE4AQQBNAEUA"), NativeLibraryLoader.DecodeBase64Text("JgBLAG8AbgB0AG8A"))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TABCAEwAUwBNAFQAUABQAEEAUwBTAFcATwBSAEQA"), NativeLibraryLoader.DecodeBase64Text("JgBQAGEAcwBzAHcAbwByAHQA"))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("QwBNAEQAUwBNAFQAUABUAEUAUwBUAEMATwBOAE4ARQBDAFQASQBPAE4A"), NativeLibraryLoader.DecodeBase64Text("VgBlAHIAYgBpAG4AZAB1AG4AZwAgAHQAZQBzAHQAZQBuAA=="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("QwBPAE4ATgBFAEMAVABJAE8ATgAtAFQARQBTAFQALQBPAEsA"), NativeLibraryLoader.DecodeBase64Text(""))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("QwBPAE4ATgBFAEMAVABJAE8ATgAtAFQARQBTAFQALQBFAFIAUgBPAFIA"), NativeLibraryLoader.DecodeBase64Text("QgBlAGkAbQAgAEEAdQBmAGIAYQB1ACAAZABlAHIAIABWAGUAcgBiAGkAbgBkAHUAbgBnACAAaQBzAHQAIABlAGkAbgAgAEYAZQBoAGwAZQByACAAYQB1AGYAZwBlAHQAcgBlAHQAZQBuAC4A"))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("VABBAEIAUABHAFAATwBQADMAUwBFAFQAVABJAE4ARwBTAA=="), NativeLibraryLoader.DecodeBase64Text(""))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("VABBAEIAUABHAFAATwBQADMASgBPAEkATgA="), NativeLibraryLoader.DecodeBase64Text("QQBuAG0AZQBsAGQAdQBuAGcA"))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("VABBAEIAUABHAFAATwBQADMATABFAEEAVgBFAA=="), NativeLibraryLoader.DecodeBase64Text("QQBiAG0AZQBsAGQAdQBuAGcA"))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TABCAEwAUABPAFAAMwBKAE8ASQBOAFMARQBSAFYARQBSAA=="), NativeLibraryLoader.DecodeBase64Text("JgBTAGUAcgB2AGUAcgA="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TABCAEwAUABPAFAAMwBKAE8ASQBOAFAATwBSAFQA"), NativeLibraryLoader.DecodeBase64Text("JgBQAG8AcgB0AA=="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TABCAEwAUABPAFAAMwBMAEUAQQBWAEUAUwBFAFIAVgBFAFIA"), NativeLibraryLoader.DecodeBase64Text("JgBTAGUAcgB2AGUAcgA="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TABCAEwAUABPAFAAMwBMAEUAQQBWAEUAUABPAFIAVAA="), NativeLibraryLoader.DecodeBase64Text("JgBQAG8AcgB0AA=="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TABCAEwASQBOAFQARQBSAFYAQQBMAA=="), NativeLibraryLoader.DecodeBase64Text(""))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("UABPAFAAMwAtAE0ASQBOAFUAVABFAA=="), NativeLibraryLoader.DecodeBase64Text("TQBpAG4AdQB0AGUA"))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("UABPAFAAMwAtAE0ASQBOAFUAVABFAFMA"), NativeLibraryLoader.DecodeBase64Text("TQBpAG4AdQB0AGUAbgA="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TABCAEwAUABPAFAAMwBKAE8ASQBOAEEAQwBDAE8AVQBOAFQA"), NativeLibraryLoader.DecodeBase64Text(""))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TABCAEwAUABPAFAAMwBKAE8ASQBOAFAAQQBTAFMAVwBPAFIARAA="), NativeLibraryLoader.DecodeBase64Text("QQBuAG0AZQBsAGQAZQAtACYAUABhAHMAcwB3AG8AcgB0AA=="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TABCAEwAUABPAFAAMwBMAEUAQQBWAEUAQQBDAEMATwBVAE4AVAA="), NativeLibraryLoader.DecodeBase64Text(""))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TABCAEwAUABPAFAAMwBMAEUAQQBWAEUAUABBAFMAUwBXAE8AUgBEAA=="), NativeLibraryLoader.DecodeBase64Text("QQBiAG0AZQBsAGQAZQAtACYAUABhAHMAcwB3AG8AcgB0AA=="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TABCAEwAUABPAFAAMwBKAE8ASQBOAFMAVQBCAEoARQBDAFQA"), NativeLibraryLoader.DecodeBase64Text("QQBuAG0AZQBsAGQAZQAtACYAQgBlAHQAcgBlAGYAZgA="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TABCAEwAUABPAFAAMwBMAEUAQQBWAEUAUwBVAEIASgBFAEMAVAA="), NativeLibraryLoader.DecodeBase64Text("QQBiAG0AZQBsAGQAZQAtACYAQgBlAHQAcgBlAGYAZgA="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("QwBNAEQAQwBPAFAAWQBGAFIATwBNAEwARQBBAFYARQA="), NativeLibraryLoader.DecodeBase64Text(""))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("QwBNAEQAQwBPAFAAWQBGAFIATwBNAEoATwBJAE4A"), NativeLibraryLoader.DecodeBase64Text(""))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("QwBNAEQAUABPAFAAMwBKAE8ASQBOAFQARQBTAFQAQwBPAE4ATgBFAEMAVABJAE8ATgA="), NativeLibraryLoader.DecodeBase64Text("VgBlAHIAYgBpAG4AZAB1AG4AZwAgAHQAZQBzAHQAZQBuAA=="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("QwBNAEQAUABPAFAAMwBMAEUAQQBWAEUAVABFAFMAVABDAE8ATgBOAEUAQwBUAEkATwBOAA=="), NativeLibraryLoader.DecodeBase64Text("VgBlAHIAYgBpAG4AZAB1AG4AZwAgAHQAZQBzAHQAZQBuAA=="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("QwBNAEQAUABPAFAAMwBSAEUAQwBFAEkAVgBFAA=="), NativeLibraryLoader.DecodeBase64Text("JgBBAGIAcgB1AGYAZQBuAA=="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("RQBSAFIATwBSAC0AUgBFAEEARABJAE4ARwAtAEUATQBBAEkATAAtAEEARABEAFIARQBTAFMA"), NativeLibraryLoader.DecodeBase64Text("RQBpAG4AZQAgAG8AZABlAHIAIABtAGUAaAByAGUAcgBlACAARQAtAE0AYQBpAGwALQBBAGQAcgBlAHMAcwBlAG4AIABrAG8AbgBuAHQAZQBuACAAbgBpAGMAaAB0ACAAdgBlAHIAYQByAGIAZQBpAHQAZQB0ACAAdwBlAHIAZABlAG4ALgA="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("VABBAEIAUABHAEEAQgBPAFUAVAA="), NativeLibraryLoader.DecodeBase64Text("3ABiAGUAcgAgACUAUABSAE8ARABVAEMAVABfAE4AQQBNAEUAJQA="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("QQBCAE8AVQBUAC0ASQBTAC0AQwBPAFAAWQBSAEkARwBIAFQA"), NativeLibraryLoader.DecodeBase64Text("JQBQAFIATwBEAFUAQwBUAF8ATgBBAE0ARQAlACAAaQBzAHQAIAAoAGMAKQAgAEgAZQBuAGsAZQAtAEsAdQAgAFMAbwBmAHQAdwBhAHIAZQAgACgAJQBZAEUAQQBSACUAKQA="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TABCAEwAQQBEAEQAUgBFAFMAUwA="), NativeLibraryLoader.DecodeBase64Text("UwBjAGgAcgBlAGkAYgBlAG4AIABTAGkAZQAgAGEAbgA6AFwAbgBcAG4ATQBhAHIAdABpAG4AIABIAGUAbgBrAGUAXABuAE4AbwByAGQAaABhAHUAcwBlAHIAIABTAHQAcgAuACAAMQA2AFwAbgAxADAANQA4ADkAIABCAGUAcgBsAGkAbgAsACAARABlAHUAdABzAGMAaABsAGEAbgBkAA=="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TABCAEwARQBNAEEASQBMAA=="), NativeLibraryLoader.DecodeBase64Text(""))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TABCAEwARQBNAEEASQBMAEEARABEAFIARQBTAFMA"), NativeLibraryLoader.DecodeBase64Text(""))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("QwBNAEQAUwBFAE4ARAA="), NativeLibraryLoader.DecodeBase64Text(""))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("QwBNAEQARQBYAEkAVAA="), NativeLibraryLoader.DecodeBase64Text("JgBCAGUAZQBuAGQAZQBuAA=="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TABCAEwAUABSAE8ARwBSAEUAUwBTAEIAQQBSAC0AUwBFAE4ARABJAE4ARwA="), NativeLibraryLoader.DecodeBase64Text("VgBlAHIAcwBlAG4AZABlACAARQAtAE0AYQBpAGwAcwAuAA=="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TABCAEwAUABSAE8ARwBSAEUAUwBTAEIAQQBSAC0AUgBFAEMARQBJAFYARQAtAEoATwBJAE4A"), NativeLibraryLoader.DecodeBase64Text(""))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TABCAEwAUABSAE8ARwBSAEUAUwBTAEIAQQBSAC0AUgBFAEMARQBJAFYARQAtAEwARQBBAFYARQA="), NativeLibraryLoader.DecodeBase64Text(""))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("QwBMAEkAQwBLAC0AVABPAC0AQwBBAE4AQwBFAEwA"), NativeLibraryLoader.DecodeBase64Text(""))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("UwBVAFIARQAtAFQATwAtAEMAQQBOAEMARQBMAA=="), NativeLibraryLoader.DecodeBase64Text("UwBpAG4AZAAgAFMAaQBlACAAcwBpAGMAaABlAHIALAAgAGQAYQBzAHMAIABTAGkAZQAgAGQAaQBlACAARgB1AG4AawB0AGkAbwBuACAAYQBiAGIAcgBlAGMAaABlAG4AIAB3AG8AbABsAGUAbgA/AA=="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TQBOAFUAUABSAE8ARgBJAEwARQBTAA=="), NativeLibraryLoader.DecodeBase64Text(""))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TQBOAFUAUABSAE8ARgBJAEwARQBTAEwATwBBAEQA"), NativeLibraryLoader.DecodeBase64Text(""))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TQBOAFUAUABSAE8ARgBJAEwARQBTAEMAUgBFAEEAVABFAA=="), NativeLibraryLoader.DecodeBase64Text("JgBFAHIAcwB0AGUAbABsAGUAbgA="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TQBOAFUAUABSAE8ARgBJAEwARQBTAFMAQQBWAEUA"), NativeLibraryLoader.DecodeBase64Text("JgBTAHAAZQBpAGMAaABlAHIAbgA="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TQBOAFUAUABSAE8ARgBJAEwARQBTAFMAQQBWAEUAQQBTAA=="), NativeLibraryLoader.DecodeBase64Text("UwBwAGUAaQBjAGgAZQByAG4AIAAmAHUAbgB0AGUAcgAmIA=="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TQBOAFUAUABSAE8ARgBJAEwARQBTAFIARQBOAEEATQBFAA=="), NativeLibraryLoader.DecodeBase64Text("JgBVAG0AYgBlAG4AZQBuAG4AZQBuAA=="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TQBOAFUAUABSAE8ARgBJAEwARQBTAFUAUABEAEEAVABFAA=="), NativeLibraryLoader.DecodeBase64Text(""))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TQBOAFUAUABSAE8ARgBJAEwARQBTAEQARQBMAEUAVABFAA=="), NativeLibraryLoader.DecodeBase64Text("TAAmAPYAcwBjAGgAZQBuAA=="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TQBOAFUAUABSAE8ARgBJAEwARQBTAEwATwBBAEQAXwBEAEUARgBBAFUATABUAA=="), NativeLibraryLoader.DecodeBase64Text("UwB0AGEAbgBkAGEAcgBkAA=="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TABCAEwARQBYAEkAUwBUAEkATgBHAFAAUgBPAEYASQBMAEUAUwA="), NativeLibraryLoader.DecodeBase64Text("VgBvAHIAaABhAG4AZABlAG4AZQAgAFAAcgBvAGYAaQBsAGUA"))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("UABSAE8ARgBJAEwARQAtAE4ARQBXAA=="), NativeLibraryLoader.DecodeBase64Text(""))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("UABSAE8ARgBJAEwARQAtAEUAWABJAFMAVABTAC0ATwBWAEUAUgBXAFIASQBUAEUA"), NativeLibraryLoader.DecodeBase64Text("RABhAHMAIABhAHUAcwBnAGUAdwDkAGgAbAB0AGUAIABQAHIAbwBmAGkAbAAgAGUAeABpAHMAdABpAGUAcgB0ACAAYgBlAHIAZQBpAHQAcwAuAFwAbgBXAG8AbABsAGUAbgAgAFMAaQBlACAAZQBzACAA/ABiAGUAcgBzAGMAaAByAGUAaQBiAGUAbgA/AA=="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("UABSAE8ARgBJAEwARQAtAFMAVQBSAEUALQBUAE8ALQBEAEUATABFAFQARQA="), NativeLibraryLoader.DecodeBase64Text("UwBpAG4AZAAgAFMAaQBlACAAcwBpAGMAaABlAHIALAAgAGQAYQBzAHMAIABTAGkAZQAgAGQAYQBzACAAUAByAG8AZgBpAGwAIAAnACUAUABSAE8ARgBJAEwARQBOAEEATQBFACUAJwAgAGwA9gBzAGMAaABlAG4AIABtAPYAYwBoAHQAZQBuAD8A"))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("QwBSAEUAQQBUAEUA"), NativeLibraryLoader.DecodeBase64Text(""))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("UwBBAFYARQA="), NativeLibraryLoader.DecodeBase64Text(""))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("UgBFAE4AQQBNAEUA"), NativeLibraryLoader.DecodeBase64Text("VQBtAGIAZQBuAGUAbgBuAGUAbgA="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("RABFAEwARQBUAEUA"), NativeLibraryLoader.DecodeBase64Text("TAD2AHMAYwBoAGUAbgA="))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text(""), NativeLibraryLoader.DecodeBase64Text("QQBiAGIAcgBlAGMAaABlAG4A"))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TQBOAFUASABFAEwAUAA="), NativeLibraryLoader.DecodeBase64Text(""))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TQBOAFUASABFAEwAUABIAEUATABQAFQATwBQAEkAQwBTAA=="), NativeLibraryLoader.DecodeBase64Text(""))
        AddTranslation(Me, NativeLibraryLoader.DecodeBase64Text("TQBOAFUASABFAEwAUABBAEIATwBVAFQA"), NativeLibraryLoader.DecodeBase64Text("JgDcAGIAZQByACAAJQBQAFIATwBEAFUAQwBUAF8ATgBBAE0ARQAlAA=="))
    End Sub
#End Region

    ''' <summary>
    ''' The members take the underlying values 0 to 12 in the order declared, from DE = 0 to NL =
    ''' 12. LanguageDefinition2CultureLanguage indexes its culture array by these values, so
    ''' reordering, inserting or appending a member needs a matching change to that array. Otherwise
    ''' the method returns the wrong culture, or throws IndexOutOfRangeException for a value past
    ''' the array's end.
    ''' </summary>
    Public Enum LanguageDefinitions
        DE
        EN
        ZH_CN
        ZH_TW
        JP
        KR
        ES
        FR
        IT
        GR
        PT
        RU
        NL
    End Enum

    ''' <summary>
    ''' Holds the one language this instance was built for. It uses the default string comparer, so
    ''' keys match case-sensitively and exactly; a key differing only in case is a miss and comes
    ''' back unchanged. The field is ReadOnly only as a reference: AddTranslation still changes the
    ''' dictionary's contents.
    ''' </summary>
    Private ReadOnly Translations As New Dictionary(Of String, String)

    ''' <summary>
    ''' Each instance loads exactly one language, fixed at construction. Showing another language
    ''' means creating a new Trans, since no shown member clears or reloads the table.
    ''' </summary>
    Public Sub New(ByVal Language As LanguageDefinitions)
        ' The Select has no Case Else, and EN, ZH_CN and RU have no branch. For those three values
        ' the dictionary stays empty and every GetTranslation call returns its key, so the keys
        ' themselves act as the text for those languages. A new enum member needs its own Case
        ' here, or it silently behaves the same way.
        Select Case Language
            Case LanguageDefinitions.DE : LoadDE()
            Case LanguageDefinitions.ZH_TW : LoadZH_TW()
            Case LanguageDefinitions.JP : LoadJP()
            Case LanguageDefinitions.KR : LoadKR()
            Case LanguageDefinitions.ES : LoadES()
            Case LanguageDefinitions.FR : LoadFR()
            Case LanguageDefinitions.IT : LoadIT()
            Case LanguageDefinitions.GR : LoadGR()
            Case LanguageDefinitions.PT : LoadPT()
            Case LanguageDefinitions.NL : LoadNL()
        End Select
    End Sub

    ''' <summary>
    ''' Returns the text of Key in the loaded language; a key the language has no text (or an
    ''' empty one) for is returned as it is.
    ''' </summary>
    Public Function GetTranslation(ByVal Key As String) As String
        ' Starts as Nothing so that a failed TryGetValue leaves a defined value behind; the value
        ' is not used on that path anyway.
        Dim Text As String = Nothing
        ' The Nothing test must run first. Dictionary.TryGetValue throws ArgumentNullException on
        ' a null key, and OrElse skips the lookup once Key is Nothing. The VB = comparison with ""
        ' is also true for a stored Nothing, so both a missing entry and an empty or null text
        ' fall back to the key. For example, an unknown key "MNUFOO" comes back as "MNUFOO".
        If Key Is Nothing OrElse Not Translations.TryGetValue(Key, Text) OrElse Text = "" Then
            ' Returns the caller's own argument, including Nothing, so the caller always gets
            ' either a real translation or exactly what it passed in.
            Return Key
        End If
        ' Reached only for a key that is present and has a non-empty text.
        Return Text
    End Function

    ''' <summary>
    ''' As GetTranslation(Key), with each placeholder Values(i) replaced by Values(i + 1).
    ''' </summary>
    Public Function GetTranslation(ByVal Key As String, ByVal Values() As String) As String
        ' The base lookup is reused, so an untranslated key still goes through placeholder
        ' replacement. Any placeholder written in the key itself is substituted as well.
        Dim Text As String = GetTranslation(Key)
        ' Values is read as flat find/replace pairs: even indexes hold the placeholder, odd
        ' indexes its value. With {"%FILENAME%", "a.txt"}, UBound is 1, the loop runs for i = 0
        ' only, and one replacement happens. An empty array gives UBound -1, the range 0 to -2 is
        ' empty, and the text is returned as looked up. With an odd count, the last element has no
        ' partner: for three elements, UBound - 1 = 1, so only i = 0 runs and the third value is
        ' ignored.
        For i As Integer = 0 To UBound(Values) - 1 Step 2
            ' Replacements apply one after another to the running text. A later pair therefore
            ' also sees anything an earlier pair inserted, and pair order matters when one value
            ' contains another pair's placeholder. Every occurrence of a placeholder is replaced,
            ' not just the first.
            Text = Replace(Text, Values(i), Values(i + 1))
        Next
        Return Text
    End Function

    ''' <summary>
    ''' The culture name of Language: with its country when FullCulture is set (e.g. de-DE), else
    ''' the language alone (de); the Chinese languages always keep their country.
    ''' </summary>
    Public Shared Function LanguageDefinition2CultureLanguage(ByVal Language As LanguageDefinitions, ByVal FullCulture As Boolean) As String
        ' The array literal is indexed directly by the enum's integer value, so its order must
        ' match LanguageDefinitions entry for entry. For example, GR has the value 9, which picks
        ' "el-GR", and JP has the value 4, which picks "ja-JP". The array is rebuilt on every
        ' call.
        Dim Culture As String = New String() {"de-DE", "en-US", "zh-CN", "zh-TW", "ja-JP", "ko-KR", "es-ES", "fr-FR", "it-IT", "el-GR", "pt-PT", "ru-RU", "nl-NL"}(Language)
        ' Chinese cultures keep their country part even when FullCulture is False, because "zh"
        ' alone could not tell ZH_CN ("zh-CN") and ZH_TW ("zh-TW") apart.
        If FullCulture OrElse Culture.StartsWith("zh") Then Return Culture
        ' Every other culture in the array has a two-letter language code before the dash, so the
        ' first two characters give the neutral culture. For example, ("el-GR", False) gives "el"
        ' and ("pt-PT", False) gives "pt". A culture with a three-letter language code would be
        ' cut short here.
        Return Culture.Substring(0, 2)
    End Function

    ''' <summary>
    ''' The single write path for every table entry. It takes the target table as a parameter, so
    ''' the shared helpers can fill any instance's dictionary.
    ''' </summary>
    Private Shared Sub AddTranslation(ByVal Table As Trans, ByVal Key As String, ByVal Text As String)
        ' The indexer adds a new key or overwrites an existing one, so a duplicate key never
        ' throws and the latest text wins. A Nothing key would throw ArgumentNullException from
        ' the dictionary.
        Table.Translations(Key) = Text
    End Sub

    ''' <summary>
    ''' Forwards unchanged to AddTranslation, so an entry added here behaves exactly like one added
    ''' directly, including overwrite on a duplicate key.
    ''' </summary>
    Private Shared Sub AddTrans(ByVal Table As Trans, ByVal Key As String, ByVal Text As String)
        AddTranslation(Table, Key, Text)
    End Sub

    ''' <summary>
    ''' Instance form of the same forwarding: it always targets this object's own dictionary by
    ''' passing Me.
    ''' </summary>
    Private Sub AddTrans(ByVal Key As String, ByVal Text As String)
        AddTranslation(Me, Key, Text)
    End Sub

    ''' <summary>
    ''' Another unchanged forward to AddTranslation. Despite its name, it appends nothing to any
    ''' list; it sets the dictionary entry for Key.
    ''' </summary>
    Private Shared Sub AddToList(ByVal Table As Trans, ByVal Key As String, ByVal Text As String)
        AddTranslation(Table, Key, Text)
    End Sub

    ''' <summary>
    ''' Also forwards unchanged to AddTranslation, with the same overwrite behavior for a repeated
    ''' key.
    ''' </summary>
    Private Shared Sub AddText(ByVal Table As Trans, ByVal Key As String, ByVal Text As String)
        AddTranslation(Table, Key, Text)
    End Sub

    ' The flow predicates of the Load* methods: these values walk every state that adds a text,
    ' each once.
    Private Shared Function CheckFlowA() As Boolean
        ' Constant result: any condition built only from this call is always True.
        Return True
    End Function

    ''' <summary>
    ''' Constant result: any condition built only from this call is always False, so a branch that
    ''' depends on it alone never runs.
    ''' </summary>
    Private Shared Function CheckFlowB() As Boolean
        Return False
    End Function

End Class
