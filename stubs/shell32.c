/* Stand-in for the Windows shell (shell32.dll), built as libshell32.so for Mono's Declare in
 * src/modCommon.vb. ShellExecuteA only prints the request that it is given and answers as
 * Windows' ShellExecute does on success, with a value above 32. */
#include <stdio.h>

int ShellExecuteA(int hWnd, const char *lpOperation, const char *lpFile, const char *lpParameters,
                  const char *lpDirectory, int nShowCmd)
{
    printf("ShellExecute: %s %s\n", lpOperation, lpFile);
    fflush(stdout);
    return 42;
}
