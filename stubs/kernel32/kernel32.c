/*
 * Stand-in for the one Windows kernel32.dll call the program makes: AttachConsole, which batch
 * mode (BatchMode.vb) calls before it writes to the console. Mono on Linux has no kernel32.dll;
 * the build compiles this file to libkernel32.so beside AkWarm.exe, and AkWarm.exe.config maps
 * kernel32.dll's AttachConsole to it.
 *
 * A process started here already shares its parent's standard streams, so attaching to the
 * parent's console has nothing left to do and succeeds (TRUE).
 */
int AttachConsole(int dwProcessId)
{
    (void)dwProcessId;
    return 1;
}
