/* Stand-in of shell32's special-folder calls for this machine, where there is no Windows. An item
 * identifier list is a page below 4 GiB that holds the folder's path, since the callers keep it
 * in a 32-bit Integer: it is mapped at a low address given as a hint, and the call answers
 * E_OUTOFMEMORY when the page lands at or above 4 GiB. CoTaskMemFree in libole32.so frees it.
 * The folders are the ones that Mono's Environment.GetFolderPath gives for the same CSIDLs. */
#define _GNU_SOURCE
#include <pwd.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/mman.h>
#include <unistd.h>

#define CSIDL_APPDATA 26
#define CSIDL_COMMON_APPDATA 35
#define E_INVALIDARG ((int)0x80070057)
#define E_OUTOFMEMORY ((int)0x8007000E)
#define ID_LIST_SIZE 4096
#define LOW_ADDRESS ((void *)0x10000000)
#define MAX_PATH 260

static const char *home(void)
{
    const char *home = getenv("HOME");
    struct passwd *user;
    if (home != NULL && *home != '\0')
        return home;
    user = getpwuid(getuid());
    return user != NULL ? user->pw_dir : "";
}

int SHGetSpecialFolderLocation(int owner, int folder, int *id_list)
{
    char path[ID_LIST_SIZE];
    const char *config = getenv("XDG_CONFIG_HOME");
    char *memory;
    (void)owner;
    switch (folder) {
    case CSIDL_APPDATA:
        if (config != NULL && *config != '\0')
            snprintf(path, sizeof path, "%s", config);
        else
            snprintf(path, sizeof path, "%s/.config", home());
        break;
    case CSIDL_COMMON_APPDATA:
        snprintf(path, sizeof path, "/usr/share");
        break;
    default:
        return E_INVALIDARG;
    }
    memory = mmap(LOW_ADDRESS, ID_LIST_SIZE, PROT_READ | PROT_WRITE, MAP_PRIVATE | MAP_ANONYMOUS, -1, 0);
    if (memory == MAP_FAILED)
        return E_OUTOFMEMORY;
    if ((unsigned long long)(size_t)memory >= 1ULL << 32) {
        munmap(memory, ID_LIST_SIZE);
        return E_OUTOFMEMORY;
    }
    strcpy(memory, path);
    *id_list = (int)(unsigned int)(size_t)memory;
    return 0;
}

int SHGetPathFromIDListA(int id_list, char *path)
{
    const char *folder = (const char *)(size_t)(unsigned int)id_list;
    if (id_list == 0 || path == NULL || strlen(folder) >= MAX_PATH)
        return 0;
    strcpy(path, folder);
    return 1;
}
