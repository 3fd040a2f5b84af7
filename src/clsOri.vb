''' <summary>
''' Turns ITRANS-style text into a space-separated string of hex code tokens using two hashtables
''' the caller must set before calling iTransToOdia. Multi-character special sequences are first
''' replaced throughout the text. The text is then scanned left to right, taking the longest run of
''' characters found as a key in the main map.
''' </summary>
Public Class clsOri
    Private mhtItransOriMap As Hashtable
    Private htOriyaSpecialKeyMap As Hashtable
    Private mbRemoveJuktakhayara As Boolean
    Public Property odiaHashTable() As Hashtable
        Get
            Return mhtItransOriMap
        End Get
        Set(ByVal value As Hashtable)
            mhtItransOriMap = value
        End Set
    End Property
    Public Property odiaSpecialHashTable() As Hashtable
        Get
            Return htOriyaSpecialKeyMap
        End Get
        Set(ByVal value As Hashtable)
            htOriyaSpecialKeyMap = value
        End Set
    End Property

    Public Property removeJuktaKhyara() As Boolean
        Get
            Return mbRemoveJuktakhayara
        End Get
        Set(ByVal Value As Boolean)
            mbRemoveJuktakhayara = Value
        End Set
    End Property

    Public Function iTransToOdia(ByVal intext As String) As String
        Dim strOut As String
        Dim i As Long
        Dim strMapVar As String
        Dim strChar As String
        Dim strActionChar As String
        Dim strNextChar As String

        Dim lngLen As Long


        ' Whitespace-only input returns an empty string before either hashtable is touched.
        If Trim(intext) = "" Then
            iTransToOdia = ""
            Exit Function
        End If

        '---- Replace all special key sequences
        Dim dis As IDictionaryEnumerator = htOriyaSpecialKeyMap.GetEnumerator()

        While dis.MoveNext()
            ' Hashtable enumeration order is unspecified, so overlapping special keys may be
            ' replaced in any order.
            intext = intext.Replace(dis.Key, dis.Value)
        End While

        strOut = ""
        i = 0
        lngLen = Len(intext)
        While i < lngLen
            strActionChar = ""
            strChar = Mid(intext, i + 1, 1)

            strMapVar = strChar

            'Following section works for special characters 
            ' Like pRathama in ITRANS represents Rectangle with curve
            While ((mhtItransOriMap.ContainsKey(strMapVar)) And (i < lngLen))
                ' Cumulate next characters to check....
                If i + 1 < lngLen Then
                    ' The next character is appended to the key so the loop can try a longer
                    ' match; the last value that matched is kept. With keys "k" and "ka", input
                    ' "ka" yields the value for "ka".
                    strNextChar = Mid(intext, i + 2, 1)
                Else
                    strNextChar = ""
                End If

                If mbRemoveJuktakhayara Then
                    strActionChar = mhtItransOriMap(strMapVar) + " 0x200c"
                Else
                    strActionChar = mhtItransOriMap(strMapVar)
                End If
                strMapVar = strMapVar + strNextChar
                i = i + 1
            End While
            ' It it is not a special char... take it as normal character...
            If (Trim(strActionChar) = "") Then
                ' Characters not in the map become their UTF-16 code in hex, for example "A" gives
                ' "0x41".
                strActionChar = ("0x" & Hex(AscW(strMapVar)))
                i = i + 1
            End If

            ' Tokens are joined with single spaces, with no leading space before the first token.
            If Trim(strOut) = "" Then
                strOut = strActionChar
            Else
                strOut = strOut & " " & strActionChar
            End If
        End While
        iTransToOdia = strOut
    End Function
End Class
