/* Stand-in for Windows' shell32.dll: only ShellExecuteEx, as HHFile.ShowPropertyPage calls it.
   It opens nothing; it prints the verb and the file it was given (and appends that line to the
   file named by HHTASKMGR_STUB_LOG, when set) and reports success. */
#include <stdio.h>
#include <stdlib.h>

typedef struct {
    int cbSize;
    unsigned int fMask;
    void *hwnd;
    const char *lpVerb;
    const char *lpFile;
} SHELLEXECUTEINFO;

int ShellExecuteEx(SHELLEXECUTEINFO *info)
{
    const char *log = getenv("HHTASKMGR_STUB_LOG");
    FILE *f;

    printf("shell32 ShellExecuteEx %s %s\n", info->lpVerb, info->lpFile);
    fflush(stdout);
    if (log && (f = fopen(log, "a"))) {
        fprintf(f, "shell32 ShellExecuteEx %s %s\n", info->lpVerb, info->lpFile);
        fclose(f);
    }
    return 1;
}
