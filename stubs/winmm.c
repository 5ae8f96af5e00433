/* Stand-in for winmm.dll, the Windows multimedia library (a device: the CD tray). Mainpage calls
 * its mciSendStringA to open and close the CD drive's door when it looks for the Test Herd disk.
 * There is no CD drive here: the command is taken, the reply left empty, and 0 (done) returned.
 * setup.sh builds it into stubs/bin/libwinmm.so, where Mono finds it through LD_LIBRARY_PATH. */
int mciSendStringA(const char *command, char *reply, int replyLength, int callback)
{
    if (reply && replyLength > 0)
        reply[0] = 0;
    return 0;
}
