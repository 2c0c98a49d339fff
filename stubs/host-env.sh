# Stand-in for the Windows host around the program, to be sourced before a start or a test run:
# the stand-ins in this folder come first on PATH (so no request reaches this machine's real
# shutdown), their requests go to the log that HOST_STUB_LOG names, and Mono's registry gets the
# Run key that every Windows machine has.
export PATH="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd):$PATH"
export HOST_STUB_LOG="${HOST_STUB_LOG:-$PWD/host-requests.log}"
csharp -e 'Microsoft.Win32.Registry.LocalMachine.CreateSubKey(@"SOFTWARE\Microsoft\Windows\CurrentVersion\Run");' > /dev/null
