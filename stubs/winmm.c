/* Stand-in for winmm.dll's mciSendString, built as libwinmm.so beside the executable. It keeps
   the files opened under each alias, for the commands that the program sends: open "FILE" alias
   NAME, play NAME, stop NAME and close NAME. There is no sound device here: play prints the file
   to standard error. Results are 0 or the MCI error code that the command would give. */
#include <stdio.h>
#include <string.h>
#include <unistd.h>

#define MCIERR_UNRECOGNIZED_COMMAND 261
#define MCIERR_INVALID_DEVICE_NAME 263
#define MCIERR_FILE_NOT_FOUND 275
#define MCIERR_DUPLICATE_ALIAS 289
#define MCIERR_OUT_OF_MEMORY 264

static char names[8][64], files[8][512];

static int find(const char *name)
{
    for (int i = 0; i < 8; i++)
        if (strcmp(names[i], name) == 0)
            return i;
    return -1;
}

int mciSendString(const char *command, char *buffer, int size, void *callback)
{
    char verb[16], name[64], file[512];
    if (sscanf(command, "open \"%511[^\"]\" alias %63s", file, name) == 2) {
        if (find(name) >= 0)
            return MCIERR_DUPLICATE_ALIAS;
        for (char *p = file; *p; p++)
            if (*p == '\\')
                *p = '/';
        if (access(file, R_OK) != 0)
            return MCIERR_FILE_NOT_FOUND;
        int free = find("");
        if (free < 0)
            return MCIERR_OUT_OF_MEMORY;
        strcpy(names[free], name);
        strcpy(files[free], file);
        return 0;
    }
    if (sscanf(command, "%15s %63s", verb, name) != 2 || !name[0])
        return MCIERR_UNRECOGNIZED_COMMAND;
    int i = find(name);
    if (i < 0)
        return MCIERR_INVALID_DEVICE_NAME;
    if (strcmp(verb, "play") == 0)
        fprintf(stderr, "mciSendString: playing %s\n", files[i]);
    else if (strcmp(verb, "stop") == 0)
        fprintf(stderr, "mciSendString: stopped %s\n", files[i]);
    else if (strcmp(verb, "close") == 0)
        names[i][0] = '\0';
    else
        return MCIERR_UNRECOGNIZED_COMMAND;
    return 0;
}
