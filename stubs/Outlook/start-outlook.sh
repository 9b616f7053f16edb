#!/bin/sh
# Stand-in for a running Outlook: ManageMe e-mails only while a process named "Outlook" runs
# (Process.GetProcessesByName("Outlook")). Under Mono a process's name is its executable's file
# name, so this starts a copy of sleep named Outlook and prints its pid (stop it with kill <pid>).
dir=$(mktemp -d)
cp "$(command -v sleep)" "$dir/Outlook"
"$dir/Outlook" infinity >/dev/null 2>&1 &
echo $!
