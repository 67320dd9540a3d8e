' Starts Internet Explorer with administrator rights (the target of the desktop shortcut that
' CreateShortcutFAQ creates).
Set shell = CreateObject("Shell.Application")
shell.ShellExecute "iexplore.exe", "", "", "runas", 1
