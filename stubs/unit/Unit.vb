' Stand-in for the camera unit on the serial line, not the unit's own software: its serial
' console with kiwi logged in, working on a folder that stands for the unit's disk (the first
' argument). It echoes each line it reads, answers the few commands the configurator sends, and
' ends every answer with a prompt. exit from kiwi's shell logs out to the login prompt, where any
' password logs kiwi in again. /mnt/root-ro/X is the same file as /X. mount, chmod and
' systemctl only append the command to commands.log in the unit's folder.
Imports System.IO

Module Unit
    Private root As String
    Private cwd As String = "/home/kiwi"
    Private cwdBeforeChroot As String = cwd
    Private user As String = "kiwi"
    Private status As Integer = 0
    ' "" in the shell, else the login prompt the console shows.
    Private login As String = ""

    Declare Function symlink Lib "libc" (target As String, linkPath As String) As Integer
    Declare Function unlink Lib "libc" (path As String) As Integer

    Sub Main(args As String())
        root = args(0)
        Dim line = Console.ReadLine()
        While line IsNot Nothing
            line = line.TrimEnd(vbCr)
            If login = "Password: " Then
                ' The password is not echoed.
                Print("")
                login = ""
            ElseIf login <> "" Then
                Print(line)
                login = "Password: "
            Else
                Print(line)
                For Each part In line.Split(New String() {" ; "}, StringSplitOptions.None)
                    Run(part.Trim())
                Next
            End If
            Console.Out.Write(If(login = "", user + "@unit:" + cwd + If(user = "root", "# ", "$ "), login))
            Console.Out.Flush()
            line = Console.ReadLine()
        End While
    End Sub

    ' Lines go out ending in \r\n, as a serial console's do.
    Private Sub Print(text As String)
        Console.Out.Write(text + vbCrLf)
    End Sub

    ' The file in the unit's folder that a path on the unit names.
    Private Function Local(unitPath As String) As String
        If Not unitPath.StartsWith("/") Then
            unitPath = cwd.TrimEnd("/"c) + "/" + unitPath
        End If
        If unitPath.StartsWith("/mnt/root-ro") Then
            unitPath = unitPath.Substring("/mnt/root-ro".Length)
        End If
        Return Path.Combine(root, unitPath.TrimStart("/"c))
    End Function

    Private Sub Run(command As String)
        Dim lastStatus = status
        status = 0
        If command.StartsWith("echo """) Then
            Echo(command.Substring(6))
            Return
        End If
        ' "echo PASSWORD | sudo -S ...": sudo reads the password from the pipe.
        If command.Contains(" | ") Then
            command = command.Substring(command.IndexOf(" | ") + 3)
        End If
        Dim words = command.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        If words.Length > 1 AndAlso words(0) = "sudo" Then
            words = words.Skip(If(words(1) = "-S", 2, 1)).ToArray()
        End If
        Select Case words(0)
            Case "cd"
                cwd = "/" + Local(words(1)).Substring(root.Length).Trim("/"c)
            Case "cat"
                If File.Exists(Local(words(1))) Then
                    For Each fileLine In File.ReadAllLines(Local(words(1)))
                        Print(fileLine)
                    Next
                Else
                    Print("cat: " + words(1) + ": No such file or directory")
                    status = 1
                End If
            Case "echo"
                Print(If(words(1) = "$?", lastStatus.ToString(), String.Join(" ", words.Skip(1))))
            Case "mount", "chmod", "systemctl"
                File.AppendAllText(Path.Combine(root, "commands.log"), command + vbLf)
            Case "ln"
                If symlink(words(2), Local(words(3))) <> 0 Then
                    Print("ln: failed to create symbolic link '" + words(3) + "': File exists")
                    status = 1
                End If
            Case "rm"
                If unlink(Local(words(1))) <> 0 Then
                    Print("rm: cannot remove '" + words(1) + "': No such file or directory")
                    status = 1
                End If
            Case "chroot"
                cwdBeforeChroot = cwd
                cwd = "/"
                user = "root"
            Case "exit"
                ' Out of the chroot back to kiwi's shell, or out of kiwi's shell to the login prompt.
                If user = "kiwi" Then
                    login = "unit login: "
                    cwd = "/home/kiwi"
                Else
                    cwd = cwdBeforeChroot
                End If
                user = "kiwi"
            Case "cp"
                Dim noClobber = words(1) = "-n"
                Dim target = Local(words.Last())
                If Not (noClobber And File.Exists(target)) Then
                    File.Copy(Local(words(words.Length - 2)), target, True)
                End If
            Case Else
                Print("-bash: " + words(0) + ": command not found")
                status = 127
        End Select
    End Sub

    ' echo "TEXT" > FILE or >> FILE: undoes the escapes a shell undoes inside double quotes.
    Private Sub Echo(rest As String)
        Dim text As New Text.StringBuilder()
        Dim i = 0
        While rest(i) <> """"c
            If rest(i) = "\"c AndAlso "\$""`".Contains(rest(i + 1)) Then
                i += 1
            End If
            text.Append(rest(i))
            i += 1
        End While
        Dim redirect = rest.Substring(i + 1).Trim()
        Dim content = text.ToString() + vbLf
        If redirect.StartsWith(">>") Then
            File.AppendAllText(Local(redirect.Substring(2).Trim()), content)
        ElseIf redirect.StartsWith(">") Then
            File.WriteAllText(Local(redirect.Substring(1).Trim()), content)
        Else
            Print(text.ToString())
        End If
    End Sub
End Module
