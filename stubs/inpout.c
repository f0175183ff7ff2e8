/* Stand-in for the port-I/O driver that the program loads by name (InpOut32.dll,
   InpOutx64.dll): reports the driver open and takes the program's Out32 writes. Port &H60 is
   the keyboard controller's data port; the decoder behind it answers a five-letter command as
   keystrokes typed into the X display with xdotool: "S" when done, and for a read ("MMMMM")
   the lines of its memory file after it; a clear ("NNNNN") also empties that file. The memory
   file is the one the environment variable DECODER_MEMORY names. The configuration frame comes
   as its hex line ("020154", the 85 values, "03", the checksum): a good one is stored as 85
   bytes in config.bin beside the memory file and answered "S". */
#include <spawn.h>
#include <stdio.h>
#include <stdlib.h>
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

static char frame[181];
static int framelen;

static void take_frame(char c)
{
    char path[4096];
    const char *memory = getenv("DECODER_MEMORY"), *slash;
    unsigned char table[85];
    unsigned int v, check = 0x54;
    int i, ok;
    FILE *f;
    frame[framelen++] = c;
    if (strncmp(frame, "020154", framelen < 6 ? framelen : 6) != 0) {
        framelen = 0;
        if (c == '0') frame[framelen++] = c;
        return;
    }
    if (framelen < 180) return;
    framelen = 0;
    for (i = 0; i < 85; i++) {
        sscanf(frame + 6 + 2 * i, "%2x", &v);
        table[i] = (unsigned char)v;
        check ^= v;
    }
    sscanf(frame + 176, "%2x", &v);
    ok = v == 3;
    sscanf(frame + 178, "%2x", &v);
    ok = ok && v == check;
    if (ok && memory) {
        slash = strrchr(memory, '/');
        snprintf(path, sizeof path, "%.*sconfig.bin", slash ? (int)(slash - memory + 1) : 0, memory);
        if ((f = fopen(path, "wb"))) {
            fwrite(table, 1, sizeof table, f);
            fclose(f);
        }
    }
    answer(ok ? "xdotool type S" : "xdotool type E");
}

int IsInpOutDriverOpen(void)
{
    return 1;
}

void Out32(short port, short data)
{
    if (port != 0x60) return;
    take_frame((char)data);
    memmove(last, last + 1, 4);
    last[4] = (char)data;
    if (strcmp(last, "NNNNN") == 0)
        answer(": > \"$DECODER_MEMORY\"; xdotool type S");
    else if (strcmp(last, "MMMMM") == 0)
        answer("xdotool type S; sleep 0.5; while IFS= read -r line; do xdotool type -- \"$line\"; xdotool key Return; done < \"$DECODER_MEMORY\"");
}
