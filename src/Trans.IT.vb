Imports System.Runtime.CompilerServices

Partial Public NotInheritable Class Trans

    ''' <summary>
    ''' NoInlining keeps the JIT from folding LoadIT into its callers, so it stays a separate frame
    ''' in stack traces.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Private Sub LoadIT()
        ' Each pass of the loop runs one Case, which registers one pair with AddTranslation and
        ' stores its successor's number in state; the order of the Cases in the text says nothing
        ' about the order in which pairs are added, and the first pair added comes from Case 59.
        Dim state As Integer = 59
        ' The loop has no exit condition; it ends through the Return at Case 94, or through an
        ' exception from AddTranslation, DecodeBase64Text or a flow check.
        Do
            ' A value of state that no Case matches would repeat the loop without end. Select Case
            ' runs the first matching Case, so a second Case with a number already in use never
            ' runs. To add a pair, give the new Case an unused number, point one existing Case at
            ' it, and point the new Case at that Case's former successor.
            Select Case state
                Case 27
                    ' Case 27 is entered from 86 and from 67; from here the chain runs through 83,
                    ' 16 and 12 to 74, where CheckFlowA picks the next branch.
                    AddTranslation(Me, Strings2.DecodeBase64Text("UABPAFAAMwAtAE0ASQBOAFUAVABFAFMA"), Strings2.DecodeBase64Text(""))
                    state = 83
                Case 3
                    ' This Case is reached only when CheckFlowB is false at Case 19, and it
                    ' continues at 82.
                    AddTranslation(Me, Strings2.DecodeBase64Text("VABBAEIAUABHAFAATwBQADMASgBPAEkATgA="), Strings2.DecodeBase64Text("QwBsAGkAZQBuAHQAZQAgAGQAaQAgAHUAbgBpAHIAcwBpAA=="))
                    state = 82
                Case 26
                    AddTranslation(Me, Strings2.DecodeBase64Text("QwBPAFAAWQBSAEkARwBIAFQA"), Strings2.DecodeBase64Text(""))
                    state = 29
                Case 88
                    ' Case 88 is entered only from 69 and always goes to 94, so it adds the last
                    ' pair on every path that returns.
                    AddTranslation(Me, Strings2.DecodeBase64Text("TQBOAFUASABFAEwAUABBAEIATwBVAFQA"), Strings2.DecodeBase64Text("JgBTAG8AdgByAGEAIAAlAFAAUgBPAEQAVQBDAFQAXwBOAEEATQBFACUA"))
                    state = 94
                Case 59
                    ' This is the entry state. Both arguments of every AddTranslation call come
                    ' from DecodeBase64Text, so changing a text means replacing its encoded
                    ' argument.
                    AddTranslation(Me, Strings2.DecodeBase64Text("TABJAEMARQBOAFMARQAtAFcAUgBPAE4ARwAtAFYARQBSAFMASQBPAE4A"), Strings2.DecodeBase64Text("TABhACAAbABpAG0AYQAgAGQAZQBsAGwAJwBhAHUAdABvAHIAaQB6AHoAYQB6AGkAbwBuAGUAIABuAG8AbgAgAHAAdQDyACAAZQBzAHMAZQByAGUAIABsAGUAdAB0AGEAIABjAG8AbgAgAHEAdQBlAHMAdABhACAAdgBlAHIAcwBpAG8AbgBlACAAZABpACAAcAByAG8AZwByAGEAbQBtAGEALgA="))
                    state = 86
                Case 28
                    AddTranslation(Me, Strings2.DecodeBase64Text("RgBJAEwARQBTAC0AQQBOAFkA"), Strings2.DecodeBase64Text(""))
                    state = 25
                Case 36
                    AddTranslation(Me, Strings2.DecodeBase64Text("TQBOAFUARgBJAEwARQBMAEEATgBHAFUAQQBHAEUA"), Strings2.DecodeBase64Text(""))
                    state = 91
                Case 11
                    AddTranslation(Me, Strings2.DecodeBase64Text("RABFAEwARQBUAEUA"), Strings2.DecodeBase64Text(""))
                    state = 63
                Case 42
                    AddTranslation(Me, Strings2.DecodeBase64Text("TQBOAFUAUABSAE8ARgBJAEwARQBTAFUAUABEAEEAVABFAA=="), Strings2.DecodeBase64Text(""))
                    state = 18
                Case 75
                    AddTranslation(Me, Strings2.DecodeBase64Text("TABCAEwAUwBNAFQAUABQAE8AUgBUAA=="), Strings2.DecodeBase64Text(""))
                    state = 15
                Case 2
                    AddTranslation(Me, Strings2.DecodeBase64Text("RgBJAEwARQAtAEEATABSAEUAQQBEAFkALQBFAFgASQBTAFQAUwAtAE8AVgBFAFIAVwBSAEkAVABFAA=="), Strings2.DecodeBase64Text("TABhACAAbABpAG0AYQAgACcAJQBGAEkATABFAE4AQQBNAEUAJQAnACAAZwBpAOAAIABlAHMAaQBzAHQAZQAuAFwAbgBWAG8AbABlAHQAZQAgAHMAYwByAGkAdgBlAHIAbABpACAAcwBvAHAAcgBhAD8A"))
                    ' True leads through 58, 5, 7, 61, 68, 11 and 63 to the exit; false starts the
                    ' run at 8. Pairs on a branch not taken are not added in that run, so which
                    ' keys get registered depends on the flow checks.
                    If CheckFlowB() Then
                        state = 58
                    Else
                        state = 8
                    End If
                Case 58
                    ' Case 58 is entered from 2 and from 89; from here 5, 7, 61, 68 and 11 lead to
                    ' 63 and the exit.
                    AddTranslation(Me, Strings2.DecodeBase64Text("UABSAE8ARgBJAEwARQAtAEUAWABJAFMAVABTAC0ATwBWAEUAUgBXAFIASQBUAEUA"), Strings2.DecodeBase64Text(""))
                    state = 5
                Case 64
                    ' This Case is reached only when CheckFlowB is false at Case 32.
                    AddTranslation(Me, Strings2.DecodeBase64Text("UABSAE8ARABVAEMAVAA="), Strings2.DecodeBase64Text("UAByAG8AZABvAHQAdABvAA=="))
                    ' True takes the run that starts at 85; false skips that run and joins the
                    ' chain at 6.
                    If CheckFlowA() Then
                        state = 85
                    Else
                        state = 6
                    End If
                Case 6
                    ' Case 6 is entered from 64 and from 34, and continues through 52 and 42 to
                    ' 18.
                    AddTranslation(Me, Strings2.DecodeBase64Text("TQBOAFUAUABSAE8ARgBJAEwARQBTAFMAQQBWAEUAQQBTAA=="), Strings2.DecodeBase64Text("UwAmAGEAbAB2AG8AIABjAG8AbQBlACYg"))
                    state = 52
                Case 24
                    ' Case 24 is entered from 18 and from 47; it continues through 21, 56, 43, 35
                    ' and 84 to 53.
                    AddTranslation(Me, Strings2.DecodeBase64Text("QQBCAE8AVQBUAC0ASQBTAC0AQwBPAFAAWQBSAEkARwBIAFQA"), Strings2.DecodeBase64Text("SQBsACAAJQBQAFIATwBEAFUAQwBUAF8ATgBBAE0ARQAlACAA6AAgACgAYwApACAASABlAG4AawBlAC0ASwB1ACAAUwBvAGYAdAB3AGEAcgBlACAAKAAlAFkARQBBAFIAJQApAA=="))
                    state = 21
                Case 72
                    AddTranslation(Me, Strings2.DecodeBase64Text("TQBOAFUAQwBSAEUAQQBUAEUAVABFAFgAVABGAFIATwBNAEgAVABNAEwA"), Strings2.DecodeBase64Text(""))
                    state = 2
                Case 85
                    ' This run starts only when CheckFlowA is true at Case 64. It goes through 26,
                    ' 29, 45, 90, 28, 25, 46, 36, 91, 70, 48, 14, 77, 20, 78, 62 and 81 to 39 with
                    ' no check in between.
                    AddTranslation(Me, Strings2.DecodeBase64Text("QwBPAE0AUABBAE4AWQA="), Strings2.DecodeBase64Text("QQB6AGkAZQBuAGQAYQA="))
                    state = 26
                Case 53
                    ' Case 53 is entered from 19 and from 84; from here 30 and 13 lead to 60,
                    ' whose CheckFlowB result decides the rest.
                    AddTranslation(Me, Strings2.DecodeBase64Text("TABCAEwAUABSAE8ARwBSAEUAUwBTAEIAQQBSAC0AUwBFAE4ARABJAE4ARwA="), Strings2.DecodeBase64Text(""))
                    state = 30
                Case 14
                    AddTranslation(Me, Strings2.DecodeBase64Text("TABCAEwAVABFAFgAVAA="), Strings2.DecodeBase64Text("TABpAG0AYQAgAGQAaQAgACYAdABlAHMAdABvAA=="))
                    state = 77
                Case 70
                    AddTranslation(Me, Strings2.DecodeBase64Text("VABBAEIAUABHAEUATQBBAEkATABTAEUAVABUAEkATgBHAFMA"), Strings2.DecodeBase64Text(""))
                    state = 48
                Case 9
                    ' This Case is reached only when CheckFlowB is false at Case 44.
                    AddTranslation(Me, Strings2.DecodeBase64Text("QwBNAEQAQwBPAFAAWQBGAFIATwBNAEoATwBJAE4A"), Strings2.DecodeBase64Text(""))
                    state = 93
                Case 7
                    AddTranslation(Me, Strings2.DecodeBase64Text("QwBSAEUAQQBUAEUA"), Strings2.DecodeBase64Text(""))
                    state = 61
                Case 32
                    AddTranslation(Me, Strings2.DecodeBase64Text("RABFAE0ATwAtAE8AUgBEAEUAUgA="), Strings2.DecodeBase64Text("QwBpAPIAIADoACAAdQBuAGEAIAB2AGUAcgBzAGkAbwBuAGUAIABEAEkAIABQAFIATwBWAEEALgA="))
                    ' True jumps straight to 63. That is the shortest route: from the start, only
                    ' 59, 86, 32, 63, 49, 69 and 88 add pairs before the Return. False continues
                    ' at 64.
                    If CheckFlowB() Then
                        state = 63
                    Else
                        state = 64
                    End If
                Case 12
                    AddTranslation(Me, Strings2.DecodeBase64Text("TABCAEwAUABPAFAAMwBMAEUAQQBWAEUAQQBDAEMATwBVAE4AVAA="), Strings2.DecodeBase64Text("JgBWAGEAZABhACAAYQBkAGQAcgBlAHMAcwA="))
                    state = 74
                Case 31
                    AddTranslation(Me, Strings2.DecodeBase64Text("TABCAEwAUwBNAFQAUABQAEEAUwBTAFcATwBSAEQA"), Strings2.DecodeBase64Text(""))
                    state = 17
                Case 62
                    AddTranslation(Me, Strings2.DecodeBase64Text("TABCAEwAUwBVAEIASgBFAEMAVAA="), Strings2.DecodeBase64Text(""))
                    state = 81
                Case 37
                    AddTranslation(Me, Strings2.DecodeBase64Text("TABCAEwAUwBNAFQAUABTAEUAUgBWAEUAUgA="), Strings2.DecodeBase64Text("JgBTAGUAcgB2AGUAcgA="))
                    state = 75
                Case 10
                    ' This Case is reached only when CheckFlowB is false at Case 60.
                    AddTranslation(Me, Strings2.DecodeBase64Text("UwBVAFIARQAtAFQATwAtAEMAQQBOAEMARQBMAA=="), Strings2.DecodeBase64Text("UwBpAGUAdABlACAAcwBpAGMAdQByAG8AIAB2AG8AaQAgAHYAbwBsAGUAdABlACAAYQBuAG4AdQBsAGwAYQByAGUAIABxAHUAZQBzAHQAbwAgAGYAdQBuAHoAaQBvAG4AYQBtAGUAbgB0AG8APwA="))
                    state = 0
                Case 68
                    AddTranslation(Me, Strings2.DecodeBase64Text("UgBFAE4AQQBNAEUA"), Strings2.DecodeBase64Text(""))
                    state = 11
                Case 89
                    AddTranslation(Me, Strings2.DecodeBase64Text("UABSAE8ARgBJAEwARQAtAE4ARQBXAA=="), Strings2.DecodeBase64Text(""))
                    state = 58
                Case 91
                    AddTranslation(Me, Strings2.DecodeBase64Text("TQBOAFUARgBJAEwARQBFAFgASQBUAA=="), Strings2.DecodeBase64Text("JgBVAHMAYwBpAHQAYQA="))
                    state = 70
                Case 45
                    AddTranslation(Me, Strings2.DecodeBase64Text("TABJAEMARQBOAFMARQBEAC0AVABPAA=="), Strings2.DecodeBase64Text("QQB1AHQAbwByAGkAegB6AGEAdABvAA=="))
                    state = 90
                Case 8
                    ' This run starts only when CheckFlowB is false at Case 2, and goes through
                    ' 71, 40, 37, 75, 15, 31 and 17 to 65.
                    AddTranslation(Me, Strings2.DecodeBase64Text("TQBOAFUARQBEAEkAVAA="), Strings2.DecodeBase64Text("UwBjAHIAaQB2AGEA"))
                    state = 71
                Case 43
                    AddTranslation(Me, Strings2.DecodeBase64Text("TABCAEwARQBNAEEASQBMAEEARABEAFIARQBTAFMA"), Strings2.DecodeBase64Text(""))
                    state = 35
                Case 49
                    AddTranslation(Me, Strings2.DecodeBase64Text("TQBOAFUASABFAEwAUAA="), Strings2.DecodeBase64Text(""))
                    state = 69
                Case 71
                    AddTranslation(Me, Strings2.DecodeBase64Text("RgBJAEwARQAtAE4ATwBUAC0ARgBPAFUATgBEAA=="), Strings2.DecodeBase64Text("TABhACAAbABpAG0AYQAgACcAJQBGAEkATABFAE4AQQBNAEUAJQAnACAAbgBvAG4AIABoAGEAIABwAG8AdAB1AHQAbwAgAGUAcwBzAGUAcgBlACAAdAByAG8AdgBhAHQAYQAuAA=="))
                    state = 40
                Case 16
                    AddTranslation(Me, Strings2.DecodeBase64Text("TABCAEwAUABPAFAAMwBKAE8ASQBOAFAAQQBTAFMAVwBPAFIARAA="), Strings2.DecodeBase64Text("VQBuAGkAcwBjAGEAIAAmAHAAYQByAG8AbABhACAAZAAnAGEAYwBjAGUAcwBzAG8A"))
                    state = 12
                Case 19
                    AddTranslation(Me, Strings2.DecodeBase64Text("VABBAEIAUABHAFAATwBQADMAUwBFAFQAVABJAE4ARwBTAA=="), Strings2.DecodeBase64Text(""))
                    ' True goes to 53, which Case 84 also leads to; false goes to 3 and then 82,
                    ' where CheckFlowA is consulted again.
                    If CheckFlowB() Then
                        state = 53
                    Else
                        state = 3
                    End If
                Case 18
                    AddTranslation(Me, Strings2.DecodeBase64Text("TQBOAFUAUABSAE8ARgBJAEwARQBTAEQARQBMAEUAVABFAA=="), Strings2.DecodeBase64Text(""))
                    ' True re-enters the chain at 24; false goes through 51 to 33, and from there
                    ' via 89, 58 and 5 toward the exit.
                    If CheckFlowB() Then
                        state = 24
                    Else
                        state = 51
                    End If
                Case 52
                    AddTranslation(Me, Strings2.DecodeBase64Text("TQBOAFUAUABSAE8ARgBJAEwARQBTAFIARQBOAEEATQBFAA=="), Strings2.DecodeBase64Text(""))
                    state = 42
                Case 78
                    AddTranslation(Me, Strings2.DecodeBase64Text("TABCAEwAUgBFAFAATABZAFQATwA="), Strings2.DecodeBase64Text("JgBSAGkAcwBwAG8AcwB0AGEAIABhAA=="))
                    state = 62
                Case 86
                    AddTranslation(Me, Strings2.DecodeBase64Text("TABJAEMARQBOAFMARQAtAEYASQBMAEUALQBDAE8AUgBSAFUAUABUAA=="), Strings2.DecodeBase64Text("TABhACAAbABpAG0AYQAgAGQAZQBsAGwAJwBhAHUAdABvAHIAaQB6AHoAYQB6AGkAbwBuAGUAIADoACAAYwBvAHIAcgBvAHQAdABhAC4A"))
                    ' The pairs of Case 59 and of this Case are added before any flow check is
                    ' made, so they are registered on every run.
                    If CheckFlowA() Then
                        state = 32
                    Else
                        state = 27
                    End If
                Case 56
                    AddTranslation(Me, Strings2.DecodeBase64Text("TABCAEwARQBNAEEASQBMAA=="), Strings2.DecodeBase64Text(""))
                    state = 43
                Case 55
                    ' This Case is reached only when CheckFlowA is true at Case 39.
                    AddTranslation(Me, Strings2.DecodeBase64Text("TABCAEwAVQBTAEUAQgBDAEMAMgA="), Strings2.DecodeBase64Text(""))
                    state = 54
                Case 83
                    AddTranslation(Me, Strings2.DecodeBase64Text("TABCAEwAUABPAFAAMwBKAE8ASQBOAEEAQwBDAE8AVQBOAFQA"), Strings2.DecodeBase64Text("JgBVAG4AaQBzAGMAYQAgAGEAZABkAHIAZQBzAHMA"))
                    state = 16
                Case 84
                    AddTranslation(Me, Strings2.DecodeBase64Text("QwBNAEQARQBYAEkAVAA="), Strings2.DecodeBase64Text("JgBVAHMAYwBpAHQAYQA="))
                    state = 53
                Case 35
                    AddTranslation(Me, Strings2.DecodeBase64Text("QwBNAEQAUwBFAE4ARAA="), Strings2.DecodeBase64Text("JgBUAHIAYQBzAG0AZQB0AHQAYQA="))
                    state = 84
                Case 25
                    AddTranslation(Me, Strings2.DecodeBase64Text("RgBJAEwARQBTAC0AVABFAFgAVAA="), Strings2.DecodeBase64Text("TABpAG0AZQAgAGQAaQAgAHQAZQBzAHQAbwA="))
                    state = 46
                Case 54
                    AddTranslation(Me, Strings2.DecodeBase64Text("QQBUAFQAQQBDAEgATQBFAE4AVABTAC0ATgBPAFQALQBGAE8AVQBOAEQA"), Strings2.DecodeBase64Text("SQBuAGMAYQBwAGEAYwBlACAAZABpACAAaQBuAGQAaQB2AGkAZAB1AGEAcgBlACAAcQB1AGUAcwB0AGkAIABhAGwAbABlAGcAYQB0AGkAOgA="))
                    state = 72
                Case 82
                    AddTranslation(Me, Strings2.DecodeBase64Text("VABBAEIAUABHAFAATwBQADMATABFAEEAVgBFAA=="), Strings2.DecodeBase64Text("QwBsAGkAZQBuAHQAZQAgAGQAaQAgAGEAbgBkAGEAcgBlAA=="))
                    ' True runs through 80, 79, 22, 50, 4 and 67 and rejoins the chain at 27;
                    ' false goes to 34 and then 6.
                    If CheckFlowA() Then
                        state = 80
                    Else
                        state = 34
                    End If
                Case 34
                    ' Case 34 is entered from 82 and from 87.
                    AddTranslation(Me, Strings2.DecodeBase64Text("TQBOAFUAUABSAE8ARgBJAEwARQBTAFMAQQBWAEUA"), Strings2.DecodeBase64Text("JgBTAGEAbAB2AG8A"))
                    state = 6
                Case 60
                    AddTranslation(Me, Strings2.DecodeBase64Text("QwBMAEkAQwBLAC0AVABPAC0AQwBBAE4AQwBFAEwA"), Strings2.DecodeBase64Text("UwBjAGEAdAB0AGkAIABwAHIAZQBnAG8AIABwAGUAcgAgAGEAbgBuAHUAbABsAGEAcgBlACAAcQB1AGUAcwB0AG8AIABmAHUAbgB6AGkAbwBuAGEAbQBlAG4AdABvAC4A"))
                    ' True goes through 33, 89 and 58 toward the exit; false goes through 10, 0,
                    ' 23 and 87 to 34.
                    If CheckFlowB() Then
                        state = 33
                    Else
                        state = 10
                    End If
                Case 33
                    ' Case 33 is entered from 60 and from 51, and leads through 89 into 58.
                    AddTranslation(Me, Strings2.DecodeBase64Text("TABCAEwARQBYAEkAUwBUAEkATgBHAFAAUgBPAEYASQBMAEUAUwA="), Strings2.DecodeBase64Text(""))
                    state = 89
                Case 41
                    AddTranslation(Me, Strings2.DecodeBase64Text("RQBSAFIATwBSAC0AUgBFAEEARABJAE4ARwAtAEUATQBBAEkATAAtAEEARABEAFIARQBTAFMA"), Strings2.DecodeBase64Text("VQBuACAAbwAgAHAAYQByAGUAYwBjAGgAaQBvACAAZQBtAGEAaQBsACAAYQBkAGQAcgBlAHMAcwAgAG4AbwBuACAAaABhACAAcABvAHQAdQB0AG8AIABlAHMAcwBlAHIAZQAgAHAAcgBvAGMAZQBkAGEAdABvAC4A"))
                    state = 47
                Case 40
                    AddTranslation(Me, Strings2.DecodeBase64Text("VABBAEIAUABHAFMATQBUAFAAUwBFAFQAVABJAE4ARwBTAA=="), Strings2.DecodeBase64Text(""))
                    state = 37
                Case 92
                    AddTranslation(Me, Strings2.DecodeBase64Text("QwBNAEQAUABPAFAAMwBMAEUAQQBWAEUAVABFAFMAVABDAE8ATgBOAEUAQwBUAEkATwBOAA=="), Strings2.DecodeBase64Text(""))
                    state = 41
                Case 51
                    ' This Case is reached only when CheckFlowB is false at Case 18.
                    AddTranslation(Me, Strings2.DecodeBase64Text("TQBOAFUAUABSAE8ARgBJAEwARQBTAEwATwBBAEQAXwBEAEUARgBBAFUATABUAA=="), Strings2.DecodeBase64Text("UwB0AGEAbgBkAGEAcgBkAA=="))
                    state = 33
                Case 30
                    AddTranslation(Me, Strings2.DecodeBase64Text("TABCAEwAUABSAE8ARwBSAEUAUwBTAEIAQQBSAC0AUgBFAEMARQBJAFYARQAtAEoATwBJAE4A"), Strings2.DecodeBase64Text("UgBpAGMAZQB6AGkAbwBuAGUAIABkAGUAaQAgAGUAbQBhAGkAbAAgAGQAaQAgAHUAbgBpAHIAcwBpAC4A"))
                    state = 13
                Case 44
                    AddTranslation(Me, Strings2.DecodeBase64Text("QwBNAEQAQwBPAFAAWQBGAFIATwBNAEwARQBBAFYARQA="), Strings2.DecodeBase64Text(""))
                    ' True goes to 19; false runs through 9, 93, 73, 92 and 41 to 47, which leads
                    ' into 24.
                    If CheckFlowB() Then
                        state = 19
                    Else
                        state = 9
                    End If
                Case 17
                    AddTranslation(Me, Strings2.DecodeBase64Text("QwBNAEQAUwBNAFQAUABUAEUAUwBUAEMATwBOAE4ARQBDAFQASQBPAE4A"), Strings2.DecodeBase64Text(""))
                    state = 65
                Case 93
                    AddTranslation(Me, Strings2.DecodeBase64Text("QwBNAEQAUABPAFAAMwBSAEUAQwBFAEkAVgBFAA=="), Strings2.DecodeBase64Text(""))
                    state = 73
                Case 5
                    AddTranslation(Me, Strings2.DecodeBase64Text("UABSAE8ARgBJAEwARQAtAFMAVQBSAEUALQBUAE8ALQBEAEUATABFAFQARQA="), Strings2.DecodeBase64Text("UwBpAGUAdABlACAAcwBpAGMAdQByAG8AIABjAGgAZQAgAHYAbwBsAGUAdABlACAAYwBhAG4AYwBlAGwAbABhAHIAZQAgAGkAbAAgAHAAcgBvAGYAaQBsAG8AIAAnACUAUABSAE8ARgBJAEwARQBOAEEATQBFACUAJwA/AA=="))
                    state = 7
                Case 76
                    AddTranslation(Me, Strings2.DecodeBase64Text("TABCAEwAUABPAFAAMwBMAEUAQQBWAEUAUwBVAEIASgBFAEMAVAA="), Strings2.DecodeBase64Text("JgBWAGEAZABhAC0AVABlAG0AYQA="))
                    state = 44
                Case 77
                    AddTranslation(Me, Strings2.DecodeBase64Text("TABCAEwAUwBVAEIAUwBDAFIASQBCAEUAUgBMAEkAUwBUAA=="), Strings2.DecodeBase64Text("TABpAG0AYQAgAGQAZQBnAGwAaQAgACYAYQBiAGIAbwBuAGEAdABpAA=="))
                    state = 20
                Case 50
                    AddTranslation(Me, Strings2.DecodeBase64Text("TABCAEwAUABPAFAAMwBMAEUAQQBWAEUAUABPAFIAVAA="), Strings2.DecodeBase64Text(""))
                    state = 4
                Case 74
                    AddTranslation(Me, Strings2.DecodeBase64Text("TABCAEwAUABPAFAAMwBMAEUAQQBWAEUAUABBAFMAUwBXAE8AUgBEAA=="), Strings2.DecodeBase64Text("VgBhAGQAYQAgAHAAYQByAG8AbABhACAAZAAnACYAYQBjAGMAZQBzAHMAbwA="))
                    ' True continues with 1, 76 and 44; false jumps to 21 and skips them.
                    If CheckFlowA() Then
                        state = 1
                    Else
                        state = 21
                    End If
                Case 21
                    ' Case 21 is entered from 74 and from 24.
                    AddTranslation(Me, Strings2.DecodeBase64Text("TABCAEwAQQBEAEQAUgBFAFMAUwA="), Strings2.DecodeBase64Text("UwBjAHIAaQB2AGEAIABwAHIAZQBnAG8AIABhADoAXABuAFwAbgBNAGEAcgB0AGkAbgAgAEgAZQBuAGsAZQBcAG4ATgBvAHIAZABoAGEAdQBzAGUAcgAgAFMAdAByAC4AIAAxADYAXABuADEAMAA1ADgAOQAgAEIAZQByAGwAaQBuACwAIABHAGUAcgBtAGEAbgBpAGEA"))
                    state = 56
                Case 39
                    AddTranslation(Me, Strings2.DecodeBase64Text("TABCAEwAVQBTAEUAQgBDAEMA"), Strings2.DecodeBase64Text("JgBCAEMAQwA="))
                    ' True continues through 55, 54 and 72 to 2; false goes to 82.
                    If CheckFlowA() Then
                        state = 55
                    Else
                        state = 82
                    End If
                Case 1
                    ' This Case is reached only when CheckFlowA is true at Case 74.
                    AddTranslation(Me, Strings2.DecodeBase64Text("TABCAEwAUABPAFAAMwBKAE8ASQBOAFMAVQBCAEoARQBDAFQA"), Strings2.DecodeBase64Text("JgBVAG4AaQBzAGMAYQAtAFQAZQBtAGEA"))
                    state = 76
                Case 90
                    AddTranslation(Me, Strings2.DecodeBase64Text("RgBJAEwARQBTAC0ASABUAE0ATAA="), Strings2.DecodeBase64Text("TABpAG0AZQAgAGQAaQAgAEgAVABNAEwA"))
                    state = 28
                Case 87
                    AddTranslation(Me, Strings2.DecodeBase64Text("TQBOAFUAUABSAE8ARgBJAEwARQBTAEMAUgBFAEEAVABFAA=="), Strings2.DecodeBase64Text("JgBHAGUAbgBlAHIAaQA="))
                    state = 34
                Case 81
                    AddTranslation(Me, Strings2.DecodeBase64Text("TABCAEwAQQBUAFQAQQBDAEgATQBFAE4AVABTAA=="), Strings2.DecodeBase64Text(""))
                    state = 39
                Case 73
                    AddTranslation(Me, Strings2.DecodeBase64Text("QwBNAEQAUABPAFAAMwBKAE8ASQBOAFQARQBTAFQAQwBPAE4ATgBFAEMAVABJAE8ATgA="), Strings2.DecodeBase64Text(""))
                    state = 92
                Case 46
                    AddTranslation(Me, Strings2.DecodeBase64Text("TQBOAFUARgBJAEwARQA="), Strings2.DecodeBase64Text(""))
                    state = 36
                Case 79
                    AddTranslation(Me, Strings2.DecodeBase64Text("TABCAEwAUABPAFAAMwBKAE8ASQBOAFAATwBSAFQA"), Strings2.DecodeBase64Text(""))
                    state = 22
                Case 80
                    ' This Case is reached only when CheckFlowA is true at Case 82.
                    AddTranslation(Me, Strings2.DecodeBase64Text("TABCAEwAUABPAFAAMwBKAE8ASQBOAFMARQBSAFYARQBSAA=="), Strings2.DecodeBase64Text("JgBTAGUAcgB2AGUAcgA="))
                    state = 79
                Case 48
                    AddTranslation(Me, Strings2.DecodeBase64Text("TABCAEwASABUAE0ATAA="), Strings2.DecodeBase64Text("TABpAG0AYQAgAGQAaQAgACYASABUAE0ATAA="))
                    state = 14
                Case 0
                    AddTranslation(Me, Strings2.DecodeBase64Text("TQBOAFUAUABSAE8ARgBJAEwARQBTAA=="), Strings2.DecodeBase64Text(""))
                    state = 23
                Case 63
                    ' Case 63 is entered from 32 and from 11. Case 49 is entered only from here,
                    ' 69 only from 49 and 94 only from 88, so every path that returns adds the
                    ' pairs of 63, 49, 69 and 88 last.
                    AddTranslation(Me, Strings2.DecodeBase64Text(""), Strings2.DecodeBase64Text(""))
                    state = 49
                Case 65
                    AddTranslation(Me, Strings2.DecodeBase64Text("QwBPAE4ATgBFAEMAVABJAE8ATgAtAFQARQBTAFQALQBPAEsA"), Strings2.DecodeBase64Text(""))
                    ' True runs 57 and then 19; false goes to 47 and then 24.
                    If CheckFlowA() Then
                        state = 57
                    Else
                        state = 47
                    End If
                Case 47
                    ' Case 47 is entered from 65 and from 41.
                    AddTranslation(Me, Strings2.DecodeBase64Text("VABBAEIAUABHAEEAQgBPAFUAVAA="), Strings2.DecodeBase64Text("UwBvAHYAcgBhACAAJQBQAFIATwBEAFUAQwBUAF8ATgBBAE0ARQAlAA=="))
                    state = 24
                Case 67
                    AddTranslation(Me, Strings2.DecodeBase64Text("UABPAFAAMwAtAE0ASQBOAFUAVABFAA=="), Strings2.DecodeBase64Text(""))
                    state = 27
                Case 22
                    AddTranslation(Me, Strings2.DecodeBase64Text("TABCAEwAUABPAFAAMwBMAEUAQQBWAEUAUwBFAFIAVgBFAFIA"), Strings2.DecodeBase64Text("JgBTAGUAcgB2AGUAcgA="))
                    state = 50
                Case 57
                    ' This Case is reached only when CheckFlowA is true at Case 65.
                    AddTranslation(Me, Strings2.DecodeBase64Text("QwBPAE4ATgBFAEMAVABJAE8ATgAtAFQARQBTAFQALQBFAFIAUgBPAFIA"), Strings2.DecodeBase64Text("VQBuACAAZQByAHIAbwByAGUAIABoAGEAIABhAGMAYwBhAGQAdQB0AG8AIABxAHUAYQBuAGQAbwAgAHAAcgBvAHYAYQAgAGEAIABzAHQAYQBiAGkAbABpAHIAZQAgAHUAbgAgAGMAbwBsAGwAZQBnAGEAbQBlAG4AdABvAC4A"))
                    state = 19
                Case 13
                    AddTranslation(Me, Strings2.DecodeBase64Text("TABCAEwAUABSAE8ARwBSAEUAUwBTAEIAQQBSAC0AUgBFAEMARQBJAFYARQAtAEwARQBBAFYARQA="), Strings2.DecodeBase64Text("UgBpAGMAZQB6AGkAbwBuAGUAIABkAGUAaQAgAGUAbQBhAGkAbAAgAGQAaQAgAGEAbgBkAGEAcgBlAC4A"))
                    state = 60
                Case 20
                    AddTranslation(Me, Strings2.DecodeBase64Text("TABCAEwAUwBFAE4ARABFAFIA"), Strings2.DecodeBase64Text("JgBNAGkAdAB0AGUAbgB0AGUA"))
                    state = 78
                Case 23
                    AddTranslation(Me, Strings2.DecodeBase64Text("TQBOAFUAUABSAE8ARgBJAEwARQBTAEwATwBBAEQA"), Strings2.DecodeBase64Text(""))
                    state = 87
                Case 69
                    AddTranslation(Me, Strings2.DecodeBase64Text("TQBOAFUASABFAEwAUABIAEUATABQAFQATwBQAEkAQwBTAA=="), Strings2.DecodeBase64Text(""))
                    state = 88
                Case 4
                    AddTranslation(Me, Strings2.DecodeBase64Text("TABCAEwASQBOAFQARQBSAFYAQQBMAA=="), Strings2.DecodeBase64Text(""))
                    state = 67
                Case 61
                    AddTranslation(Me, Strings2.DecodeBase64Text("UwBBAFYARQA="), Strings2.DecodeBase64Text(""))
                    state = 68
                Case 29
                    AddTranslation(Me, Strings2.DecodeBase64Text("TABJAEMARQBOAFMARQAtAEQAQQBUAEEALQBGAE8AUgA="), Strings2.DecodeBase64Text("RABhAHQAaQAgAGQAZQBsAGwAJwBhAHUAdABvAHIAaQB6AHoAYQB6AGkAbwBuAGUAIABwAGUAcgAgACUAUABSAE8ARABVAEMAVABfAE4AQQBNAEUAJQA="))
                    state = 45
                Case 15
                    AddTranslation(Me, Strings2.DecodeBase64Text("TABCAEwAUwBNAFQAUABVAFMARQBSAE4AQQBNAEUA"), Strings2.DecodeBase64Text("JgBOAG8AbQBlACAAdQB0AGUAbgB0AGUA"))
                    state = 31
                Case 94
                    ' Case 94 is the only Case that adds no pair; Return leaves both the loop and
                    ' the method.
                    Return
            End Select
        Loop
    End Sub

End Class
