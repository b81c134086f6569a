/* Shared by the kernel32 and winmm stand-ins: turns a Windows path as the program builds it
   ("\" separators, names in any case) into a Linux path, like MONO_IOMAP=all: "\" becomes "/",
   and when the exact name does not exist each part is looked up case-insensitively. */
#include <dirent.h>
#include <stdio.h>
#include <string.h>
#include <strings.h>
#include <sys/stat.h>

static void winpath(const char *in, char *out, size_t n)
{
    char buf[4096], *part, *save;
    struct stat st;
    size_t i;

    for (i = 0; in[i] && i < sizeof buf - 1; i++)
        buf[i] = in[i] == '\\' ? '/' : in[i];
    buf[i] = 0;
    snprintf(out, n, "%s", buf);
    if (stat(out, &st) == 0)
        return;
    snprintf(out, n, "%s", buf[0] == '/' ? "/" : "");
    for (part = strtok_r(buf, "/", &save); part; part = strtok_r(NULL, "/", &save)) {
        size_t len = strlen(out);
        DIR *d;
        struct dirent *e;

        if (len && out[len - 1] != '/')
            snprintf(out + len, n - len, "/"), len++;
        snprintf(out + len, n - len, "%s", part);
        if (stat(out, &st) == 0)
            continue;
        out[len] = 0;
        if ((d = opendir(len ? out : "."))) {
            while ((e = readdir(d)) && strcasecmp(e->d_name, part))
                ;
            snprintf(out + len, n - len, "%s", e ? e->d_name : part);
            closedir(d);
        } else
            snprintf(out + len, n - len, "%s", part);
    }
}
