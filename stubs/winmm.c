/* Stand-in for winmm.dll, the Windows multimedia library that drives a sound device.
   There is no such device here: mciSendStringA accepts every command, returns 0 and
   leaves the return buffer as it is. Built next to the exe as libwinmm.so. */
int mciSendStringA(const char *command, char *ret, int retLength, int callback)
{
    return 0;
}
