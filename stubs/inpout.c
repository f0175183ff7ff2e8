/* Stand-in for the port-I/O driver that the program loads by name (InpOut32.dll,
   InpOutx64.dll): reports the driver open and takes the program's Out32 writes. Port &H60 is
   the keyboard controller's data port; the decoder behind it answers a five-letter command as
   keystrokes typed into the X display with xdotool: "S" when done, and for a read ("MMMMM")
   the lines of its memory file after it; a clear ("NNNNN") also empties that file. The memory
   file is the one the environment variable DECODER_MEMORY names. */
#include <spawn.h>
#include <string.h>
#include <sys/wait.h>

extern char **environ;
static char last[6];
static pid_t reply;

/* Runs the answer unless the previous one is still being typed: the program repeats its
   command until it sees the "S". */
static void answer(const char *script)
{
    char *argv[] = {"sh", "-c", (char *)script, NULL};
    if (reply > 0 && waitpid(reply, NULL, WNOHANG) == 0) return;
    if (posix_spawnp(&reply, "sh", NULL, NULL, argv, environ) != 0) reply = 0;
}

int IsInpOutDriverOpen(void)
{
    return 1;
}

void Out32(short port, short data)
{
    if (port != 0x60) return;
    memmove(last, last + 1, 4);
    last[4] = (char)data;
    if (strcmp(last, "NNNNN") == 0)
        answer(": > \"$DECODER_MEMORY\"; xdotool type S");
    else if (strcmp(last, "MMMMM") == 0)
        answer("xdotool type S; sleep 0.5; while IFS= read -r line; do xdotool type -- \"$line\"; xdotool key Return; done < \"$DECODER_MEMORY\"");
}
