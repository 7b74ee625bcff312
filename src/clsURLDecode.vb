' Decodes percent-escaped text by running a fixed list of Regex.Replace calls from the top down,
' each turning one %XX code into its character. Each call works on the output of the one before,
' so order matters, which is why %25 is handled last. Matching is case-sensitive and covers only
' the listed codes, so lowercase hex such as %2f and unlisted codes such as %41 stay as they are.
' Any failure is reported inside the returned string rather than thrown.
Imports System.Text.RegularExpressions

Public Class clsURLDecode
    ''' <summary>
    ''' With no As clause the function returns Object, though both paths hand back a String.
    ''' Example: "a%20b%2Fc" becomes "a b%2Fc" at the %20 step and then "a b/c" at the %2F step.
    ''' </summary>
    Public Function DecodeString(ByVal strStringToDecode As String)
        Try
            ' Turns a fully escaped http scheme into plain text in one step; the %3A and %2F steps
            ' further down would give the same text if this line were removed.
            strStringToDecode = Regex.Replace(strStringToDecode, "http%3A%2F%2F", "http://")
            strStringToDecode = Regex.Replace(strStringToDecode, "%21", "!")
            ' None of the patterns contain regex metacharacters, so each one matches its code
            ' literally; only the replacement texts carry the decoded characters.
            strStringToDecode = Regex.Replace(strStringToDecode, "%20", Space(1))
            strStringToDecode = Regex.Replace(strStringToDecode, "%22", Chr(34))
            strStringToDecode = Regex.Replace(strStringToDecode, "%23", "#")
            strStringToDecode = Regex.Replace(strStringToDecode, "%24", "$")
            strStringToDecode = Regex.Replace(strStringToDecode, "%26", "&")
            strStringToDecode = Regex.Replace(strStringToDecode, "%27", "'")
            strStringToDecode = Regex.Replace(strStringToDecode, "%28", "(")
            strStringToDecode = Regex.Replace(strStringToDecode, "%29", ")")
            strStringToDecode = Regex.Replace(strStringToDecode, "%2A", "*")
            strStringToDecode = Regex.Replace(strStringToDecode, "%2B", "+")
            strStringToDecode = Regex.Replace(strStringToDecode, "%2C", ",")
            strStringToDecode = Regex.Replace(strStringToDecode, "%2D", "-")
            strStringToDecode = Regex.Replace(strStringToDecode, "%2E", ".")
            strStringToDecode = Regex.Replace(strStringToDecode, "%2F", "/")
            strStringToDecode = Regex.Replace(strStringToDecode, "%30", "0")
            strStringToDecode = Regex.Replace(strStringToDecode, "%31", "1")
            strStringToDecode = Regex.Replace(strStringToDecode, "%32", "2")
            strStringToDecode = Regex.Replace(strStringToDecode, "%33", "3")
            strStringToDecode = Regex.Replace(strStringToDecode, "%34", "4")
            strStringToDecode = Regex.Replace(strStringToDecode, "%35", "5")
            strStringToDecode = Regex.Replace(strStringToDecode, "%36", "6")
            strStringToDecode = Regex.Replace(strStringToDecode, "%37", "7")
            strStringToDecode = Regex.Replace(strStringToDecode, "%38", "8")
            strStringToDecode = Regex.Replace(strStringToDecode, "%39", "9")
            strStringToDecode = Regex.Replace(strStringToDecode, "%3A", ":")
            strStringToDecode = Regex.Replace(strStringToDecode, "%3B", ";")
            strStringToDecode = Regex.Replace(strStringToDecode, "%3C", "<")
            strStringToDecode = Regex.Replace(strStringToDecode, "%3D", "=")
            strStringToDecode = Regex.Replace(strStringToDecode, "%3E", ">")
            strStringToDecode = Regex.Replace(strStringToDecode, "%3F", "?")
            strStringToDecode = Regex.Replace(strStringToDecode, "%40", "@")
            strStringToDecode = Regex.Replace(strStringToDecode, "%5B", "[")
            strStringToDecode = Regex.Replace(strStringToDecode, "%5C", "\")
            strStringToDecode = Regex.Replace(strStringToDecode, "%5D", "]")
            strStringToDecode = Regex.Replace(strStringToDecode, "%5E", "^")
            strStringToDecode = Regex.Replace(strStringToDecode, "%5F", "_")
            strStringToDecode = Regex.Replace(strStringToDecode, "%60", "`")
            strStringToDecode = Regex.Replace(strStringToDecode, "%7B", "{")
            strStringToDecode = Regex.Replace(strStringToDecode, "%7C", "|")
            strStringToDecode = Regex.Replace(strStringToDecode, "%7D", "}")
            strStringToDecode = Regex.Replace(strStringToDecode, "%7E", "~")
            ' These four codes above %7F become single characters directly; each %XX is decoded on
            ' its own, so multi-byte sequences are not joined into one character.
            strStringToDecode = Regex.Replace(strStringToDecode, "%82", "‚")
            strStringToDecode = Regex.Replace(strStringToDecode, "%84", "„")
            strStringToDecode = Regex.Replace(strStringToDecode, "%89", "‰")
            strStringToDecode = Regex.Replace(strStringToDecode, "%88", "ˆ")
            ' A code decoded earlier can join a preceding % to form a code handled later: "%%361"
            ' becomes "%61" at the %36 step and then "a" here.
            strStringToDecode = Regex.Replace(strStringToDecode, "%61", "a")
            strStringToDecode = Regex.Replace(strStringToDecode, "%62", "b")
            strStringToDecode = Regex.Replace(strStringToDecode, "%63", "c")
            strStringToDecode = Regex.Replace(strStringToDecode, "%64", "d")
            strStringToDecode = Regex.Replace(strStringToDecode, "%65", "e")
            strStringToDecode = Regex.Replace(strStringToDecode, "%66", "f")
            strStringToDecode = Regex.Replace(strStringToDecode, "%67", "g")
            strStringToDecode = Regex.Replace(strStringToDecode, "%68", "h")
            strStringToDecode = Regex.Replace(strStringToDecode, "%69", "i")
            strStringToDecode = Regex.Replace(strStringToDecode, "%6A", "j")
            strStringToDecode = Regex.Replace(strStringToDecode, "%6B", "k")
            strStringToDecode = Regex.Replace(strStringToDecode, "%6C", "l")
            strStringToDecode = Regex.Replace(strStringToDecode, "%6D", "m")
            strStringToDecode = Regex.Replace(strStringToDecode, "%6E", "n")
            strStringToDecode = Regex.Replace(strStringToDecode, "%6F", "o")
            strStringToDecode = Regex.Replace(strStringToDecode, "%70", "p")
            strStringToDecode = Regex.Replace(strStringToDecode, "%71", "q")
            strStringToDecode = Regex.Replace(strStringToDecode, "%72", "r")
            strStringToDecode = Regex.Replace(strStringToDecode, "%73", "s")
            strStringToDecode = Regex.Replace(strStringToDecode, "%74", "t")
            strStringToDecode = Regex.Replace(strStringToDecode, "%75", "u")
            strStringToDecode = Regex.Replace(strStringToDecode, "%76", "v")
            strStringToDecode = Regex.Replace(strStringToDecode, "%77", "w")
            strStringToDecode = Regex.Replace(strStringToDecode, "%78", "x")
            strStringToDecode = Regex.Replace(strStringToDecode, "%79", "y")
            strStringToDecode = Regex.Replace(strStringToDecode, "%7A", "z")
            ' %25 becomes % last, so "%2561" gives "%61" and no code is decoded twice in one pass.
            strStringToDecode = Regex.Replace(strStringToDecode, "%25", "%")
            Return strStringToDecode
        Catch ex As Exception
            ' On any exception, such as a null input making Regex.Replace throw, the text decoded
            ' so far is returned with the marker and message appended, so callers must inspect the
            ' string to notice a failure.
            Return strStringToDecode & "Error In URLDecode Class" & ex.Message
        End Try
    End Function


End Class
