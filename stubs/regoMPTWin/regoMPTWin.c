/* Stand-in for the receipt printer DLL regoMPTWin.dll, built as libregoMPTWin.so, which Mono
   loads. The printer's paper is a text file: the one the environment variable REGOMPT_OUTPUT
   names, else printer.txt in the current folder. Text is appended as it is sent, a line feed is
   a new line and a cut is marked by a line of dashes. Calls return 0, or -1 when the printer is
   not open. */
#include <stdio.h>
#include <stdlib.h>

static FILE *paper;

int ASCII_OpenPrinter(int port)
{
    const char *path = getenv("REGOMPT_OUTPUT");
    if (paper) return 0;
    paper = fopen(path && *path ? path : "printer.txt", "a");
    return paper ? 0 : -1;
}

int ASCII_ClosePrinter(void)
{
    if (!paper) return -1;
    fclose(paper);
    paper = NULL;
    return 0;
}

/* Nothing is held back: what was sent is already on the paper. */
int ASCII_ClearBuffer(void)
{
    return paper ? 0 : -1;
}

int ASCII_GetPrintStatus(void)
{
    return paper ? 0 : -1;
}

/* The file has no port speed to set. */
int ASCII_SetComPortParam(int baud)
{
    return 0;
}

int ASCII_SendString(char **text)
{
    if (!paper) return -1;
    fputs(*text, paper);
    fflush(paper);
    return 0;
}

int ASCII_PrintLF(int lines)
{
    if (!paper) return -1;
    while (lines-- > 0) fputc('\n', paper);
    fflush(paper);
    return 0;
}

int ASCII_CutPaper(int full_cut, int feed_cut)
{
    if (!paper) return -1;
    if (feed_cut) fputc('\n', paper);
    fputs(full_cut ? "-------- cut --------\n" : "- - - - cut - - - -\n", paper);
    fflush(paper);
    return 0;
}
