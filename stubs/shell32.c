/*
 * Stand-in for the Windows shell's folder picker (shell32's SHBrowseForFolder and
 * SHGetPathFromIDList) and ole32's CoTaskMemFree, which mMediaBox.BrowseForFolder declares.
 * Built as libshell32.so and libole32.so beside Mediabox.exe, where Mono looks for them.
 * The folder is asked for on the terminal: a prompt on standard error, the answer one line on
 * standard input. An empty answer, or no input, is a cancel.
 */
#include <stdio.h>
#include <string.h>

#define MAX_PATH 260
#define SLOTS 16

static char paths[SLOTS][MAX_PATH];
static int next_slot;

/* Returns a small handle to the answered path, or 0 for a cancel. */
int SHBrowseForFolder(void *browse_info)
{
    char line[MAX_PATH];
    int slot;

    (void)browse_info;
    fprintf(stderr, "Folder: ");
    fflush(stderr);
    if (fgets(line, sizeof line, stdin) == NULL)
        return 0;
    line[strcspn(line, "\r\n")] = '\0';
    if (line[0] == '\0')
        return 0;
    slot = next_slot;
    next_slot = (next_slot + 1) % SLOTS;
    strcpy(paths[slot], line);
    return slot + 1;
}

int SHGetPathFromIDList(int id_list, char *path)
{
    if (id_list < 1 || id_list > SLOTS)
        return 0;
    strncpy(path, paths[id_list - 1], MAX_PATH - 1);
    path[MAX_PATH - 1] = '\0';
    return 1;
}

void CoTaskMemFree(int memory)
{
    (void)memory;
}
